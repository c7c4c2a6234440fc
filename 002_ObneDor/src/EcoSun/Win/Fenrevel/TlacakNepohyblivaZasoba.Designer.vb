Namespace EcoSun.Win.Fenrevel
Partial Class TlacakNepohyblivaZasoba
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        BCheckZahrnutAjVI = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckedComboBoxVyberSkladov = New ObneDor.Fw.Win.bCheckedComboBoxEdit
        BLayoutControlVyberSkladov = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckedComboBoxVyberSkupKariet = New ObneDor.Fw.Win.bCheckedComboBoxEdit
        BLayoutControlVyberSkupKariet = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckedComboBoxVyberDodavatela = New ObneDor.Fw.Win.bCheckedComboBoxEdit
        BLayoutControlVyberDodavatela = New ObneDor.Fw.Win.bLayoutControlItem
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        EditMesiacOd = New ObneDor.Fw.Win.bLookUpEdit
        LayoutMesiacOd = New ObneDor.Fw.Win.bLayoutControlItem
        EditRokOd = New ObneDor.Fw.Win.bLookUpEdit
        LayoutRokOd = New ObneDor.Fw.Win.bLayoutControlItem
        EditMesiacDo = New ObneDor.Fw.Win.bLookUpEdit
        LayoutMesiacDo = New ObneDor.Fw.Win.bLayoutControlItem
        EditRokDo = New ObneDor.Fw.Win.bLookUpEdit
        LayoutRokDo = New ObneDor.Fw.Win.bLayoutControlItem
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        BCheckEditIgnorujNulovyDispStav = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItemIgnorovatDispStav = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckZahrnutAjPE = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckZahrnutAjPI = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckZahrnutAjVE = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Label1 = New System.Windows.Forms.Label
        BCheckEditIgnorovatUplnePrazdne = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItemIgnorovatUplnePrazdne = New ObneDor.Fw.Win.bLayoutControlItem
        BCalcEditZahrnutAjSPercenomPod = New ObneDor.Fw.Win.bCalcEdit
        BLayoutControlItemZahrnutAjPodPercento = New ObneDor.Fw.Win.bLayoutControlItem
        SimpleLabelItemDoplnitTextPercento = New DevExpress.XtraLayout.SimpleLabelItem
        BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        BCheckEditSumarnyPrehlad = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItemSumarnyPrehlad = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckEditIgnorovatKartySnulovymStavom = New ObneDor.Fw.Win.bCheckEdit
        BLayoutControlItemIgnorovatKartySnulovymStavom = New ObneDor.Fw.Win.bLayoutControlItem
        BCheckEditZobrazitGrid = New ObneDor.Fw.Win.bCheckEdit
        layZobrazitGrid = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZahrnutAjVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkupKariet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkupKariet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberDodavatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditMesiacOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMesiacOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditRokOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRokOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditMesiacDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMesiacDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditRokDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRokDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIgnorujNulovyDispStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIgnorovatDispStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZahrnutAjPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZahrnutAjPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZahrnutAjVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIgnorovatUplnePrazdne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIgnorovatUplnePrazdne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZahrnutAjSPercenomPod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZahrnutAjPodPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDoplnitTextPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumarnyPrehlad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSumarnyPrehlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIgnorovatKartySnulovymStavom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIgnorovatKartySnulovymStavom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazitGrid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazitGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitGrid)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIgnorovatKartySnulovymStavom)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumarnyPrehlad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZahrnutAjSPercenomPod)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIgnorovatUplnePrazdne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZahrnutAjVE)
        Me.BLayoutControl1.Controls.Add(Me.Label1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZahrnutAjPI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZahrnutAjPE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIgnorujNulovyDispStav)
        Me.BLayoutControl1.Controls.Add(Me.EditRokDo)
        Me.BLayoutControl1.Controls.Add(Me.EditMesiacDo)
        Me.BLayoutControl1.Controls.Add(Me.EditRokOd)
        Me.BLayoutControl1.Controls.Add(Me.EditMesiacOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberDodavatela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkupKariet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkladov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZahrnutAjVI)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(710, 167, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 433)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlVyberSkladov, Me.BLayoutControlVyberSkupKariet, Me.BLayoutControlVyberDodavatela, Me.EmptySpaceItem2, Me.LayoutMesiacOd, Me.LayoutRokOd, Me.LayoutMesiacDo, Me.LayoutRokDo, Me.EmptySpaceItem3, Me.BLayoutControlItem4, Me.BLayoutControlItemIgnorovatDispStav, Me.BLayoutControlItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItemIgnorovatUplnePrazdne, Me.BLayoutControlItemZahrnutAjPodPercento, Me.SimpleLabelItemDoplnitTextPercento, Me.BEmptySpaceItem1, Me.BLayoutControlItemSumarnyPrehlad, Me.BLayoutControlItemIgnorovatKartySnulovymStavom, Me.layZobrazitGrid})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 433)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 420)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 13)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckZahrnutAjVI
        '
        Me.BCheckZahrnutAjVI.EnterIndex = 0
        Me.BCheckZahrnutAjVI.EnterStop = False
        Me.BCheckZahrnutAjVI.HodnotaAutomatickyPamatat = True
        Me.BCheckZahrnutAjVI.Location = New System.Drawing.Point(5, 185)
        Me.BCheckZahrnutAjVI.Name = "BCheckZahrnutAjVI"
        Me.BCheckZahrnutAjVI.Properties.Caption = "Výdaj interný"
        Me.BCheckZahrnutAjVI.Size = New System.Drawing.Size(591, 20)
        Me.BCheckZahrnutAjVI.StyleController = Me.BLayoutControl1
        Me.BCheckZahrnutAjVI.TabIndex = 6
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckZahrnutAjVI
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BCheckedComboBoxVyberSkladov
        '
        Me.BCheckedComboBoxVyberSkladov.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkladov.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkladov.Location = New System.Drawing.Point(149, 35)
        Me.BCheckedComboBoxVyberSkladov.Name = "BCheckedComboBoxVyberSkladov"
        Me.BCheckedComboBoxVyberSkladov.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkladov.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkladov.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxVyberSkladov.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkladov.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkladov.Properties.NullValuePrompt = "Všetky sklady"
        Me.BCheckedComboBoxVyberSkladov.Size = New System.Drawing.Size(202, 20)
        Me.BCheckedComboBoxVyberSkladov.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkladov.TabIndex = 7
        '
        'BLayoutControlVyberSkladov
        '
        Me.BLayoutControlVyberSkladov.Control = Me.BCheckedComboBoxVyberSkladov
        Me.BLayoutControlVyberSkladov.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlVyberSkladov.Name = "BLayoutControlVyberSkladov"
        Me.BLayoutControlVyberSkladov.Size = New System.Drawing.Size(356, 30)
        Me.BLayoutControlVyberSkladov.Text = "Výber skladov"
        Me.BLayoutControlVyberSkladov.TextSize = New System.Drawing.Size(139, 13)
        '
        'BCheckedComboBoxVyberSkupKariet
        '
        Me.BCheckedComboBoxVyberSkupKariet.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkupKariet.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkupKariet.Location = New System.Drawing.Point(149, 65)
        Me.BCheckedComboBoxVyberSkupKariet.Name = "BCheckedComboBoxVyberSkupKariet"
        Me.BCheckedComboBoxVyberSkupKariet.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkupKariet.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkupKariet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxVyberSkupKariet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkupKariet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkupKariet.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkupKariet.Properties.NullValuePrompt = "Všetky skupiny"
        Me.BCheckedComboBoxVyberSkupKariet.Size = New System.Drawing.Size(202, 20)
        Me.BCheckedComboBoxVyberSkupKariet.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkupKariet.TabIndex = 8
        '
        'BLayoutControlVyberSkupKariet
        '
        Me.BLayoutControlVyberSkupKariet.Control = Me.BCheckedComboBoxVyberSkupKariet
        Me.BLayoutControlVyberSkupKariet.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlVyberSkupKariet.Name = "BLayoutControlVyberSkupKariet"
        Me.BLayoutControlVyberSkupKariet.Size = New System.Drawing.Size(356, 30)
        Me.BLayoutControlVyberSkupKariet.Text = "Výber skupiny kariet"
        Me.BLayoutControlVyberSkupKariet.TextSize = New System.Drawing.Size(139, 13)
        '
        'BCheckedComboBoxVyberDodavatela
        '
        Me.BCheckedComboBoxVyberDodavatela.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberDodavatela.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberDodavatela.Location = New System.Drawing.Point(149, 95)
        Me.BCheckedComboBoxVyberDodavatela.Name = "BCheckedComboBoxVyberDodavatela"
        Me.BCheckedComboBoxVyberDodavatela.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberDodavatela.NoUpAndDown = False
        Me.BCheckedComboBoxVyberDodavatela.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxVyberDodavatela.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberDodavatela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberDodavatela.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberDodavatela.Properties.NullValuePrompt = "Všetci dodávatelia"
        Me.BCheckedComboBoxVyberDodavatela.Size = New System.Drawing.Size(202, 20)
        Me.BCheckedComboBoxVyberDodavatela.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberDodavatela.TabIndex = 9
        '
        'BLayoutControlVyberDodavatela
        '
        Me.BLayoutControlVyberDodavatela.Control = Me.BCheckedComboBoxVyberDodavatela
        Me.BLayoutControlVyberDodavatela.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlVyberDodavatela.Name = "BLayoutControlVyberDodavatela"
        Me.BLayoutControlVyberDodavatela.Size = New System.Drawing.Size(356, 30)
        Me.BLayoutControlVyberDodavatela.Text = "Výber hlavných dodávateľov"
        Me.BLayoutControlVyberDodavatela.TextSize = New System.Drawing.Size(139, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(356, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(245, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditMesiacOd
        '
        Me.EditMesiacOd.DajLenPrezeranie = False
        Me.EditMesiacOd.EditValueObject = Nothing
        Me.EditMesiacOd.EnterIndex = 0
        Me.EditMesiacOd.EnterStop = False
        Me.EditMesiacOd.HodnotaAutomatickyPamatat = True
        Me.EditMesiacOd.Location = New System.Drawing.Point(24, 5)
        Me.EditMesiacOd.Name = "EditMesiacOd"
        Me.EditMesiacOd.NoCriteriaAutoHodnota = False
        Me.EditMesiacOd.NoUpAndDown = True
        Me.EditMesiacOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditMesiacOd.Size = New System.Drawing.Size(52, 20)
        Me.EditMesiacOd.StyleController = Me.BLayoutControl1
        Me.EditMesiacOd.TabIndex = 10
        Me.EditMesiacOd.VypniTriBodkyTlacitka = False
        '
        'LayoutMesiacOd
        '
        Me.LayoutMesiacOd.Control = Me.EditMesiacOd
        Me.LayoutMesiacOd.Location = New System.Drawing.Point(0, 0)
        Me.LayoutMesiacOd.Name = "LayoutMesiacOd"
        Me.LayoutMesiacOd.Size = New System.Drawing.Size(81, 30)
        Me.LayoutMesiacOd.Text = "Od"
        Me.LayoutMesiacOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutMesiacOd.TextSize = New System.Drawing.Size(14, 13)
        Me.LayoutMesiacOd.TextToControlDistance = 5
        '
        'EditRokOd
        '
        Me.EditRokOd.DajLenPrezeranie = False
        Me.EditRokOd.EditValueObject = Nothing
        Me.EditRokOd.EnterIndex = 0
        Me.EditRokOd.EnterStop = False
        Me.EditRokOd.HodnotaAutomatickyPamatat = True
        Me.EditRokOd.Location = New System.Drawing.Point(86, 5)
        Me.EditRokOd.Name = "EditRokOd"
        Me.EditRokOd.NoCriteriaAutoHodnota = False
        Me.EditRokOd.NoUpAndDown = True
        Me.EditRokOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditRokOd.Size = New System.Drawing.Size(80, 20)
        Me.EditRokOd.StyleController = Me.BLayoutControl1
        Me.EditRokOd.TabIndex = 11
        Me.EditRokOd.VypniTriBodkyTlacitka = False
        '
        'LayoutRokOd
        '
        Me.LayoutRokOd.Control = Me.EditRokOd
        Me.LayoutRokOd.Location = New System.Drawing.Point(81, 0)
        Me.LayoutRokOd.Name = "LayoutRokOd"
        Me.LayoutRokOd.Size = New System.Drawing.Size(90, 30)
        Me.LayoutRokOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutRokOd.TextVisible = False
        '
        'EditMesiacDo
        '
        Me.EditMesiacDo.DajLenPrezeranie = False
        Me.EditMesiacDo.EditValueObject = Nothing
        Me.EditMesiacDo.EnterIndex = 0
        Me.EditMesiacDo.EnterStop = False
        Me.EditMesiacDo.HodnotaAutomatickyPamatat = True
        Me.EditMesiacDo.Location = New System.Drawing.Point(210, 5)
        Me.EditMesiacDo.Name = "EditMesiacDo"
        Me.EditMesiacDo.NoCriteriaAutoHodnota = False
        Me.EditMesiacDo.NoUpAndDown = True
        Me.EditMesiacDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditMesiacDo.Size = New System.Drawing.Size(52, 20)
        Me.EditMesiacDo.StyleController = Me.BLayoutControl1
        Me.EditMesiacDo.TabIndex = 12
        Me.EditMesiacDo.VypniTriBodkyTlacitka = False
        '
        'LayoutMesiacDo
        '
        Me.LayoutMesiacDo.Control = Me.EditMesiacDo
        Me.LayoutMesiacDo.Location = New System.Drawing.Point(187, 0)
        Me.LayoutMesiacDo.Name = "LayoutMesiacDo"
        Me.LayoutMesiacDo.Size = New System.Drawing.Size(80, 30)
        Me.LayoutMesiacDo.Text = "Do"
        Me.LayoutMesiacDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutMesiacDo.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutMesiacDo.TextToControlDistance = 5
        '
        'EditRokDo
        '
        Me.EditRokDo.DajLenPrezeranie = False
        Me.EditRokDo.EditValueObject = Nothing
        Me.EditRokDo.EnterIndex = 0
        Me.EditRokDo.EnterStop = False
        Me.EditRokDo.HodnotaAutomatickyPamatat = True
        Me.EditRokDo.Location = New System.Drawing.Point(272, 5)
        Me.EditRokDo.Name = "EditRokDo"
        Me.EditRokDo.NoCriteriaAutoHodnota = False
        Me.EditRokDo.NoUpAndDown = True
        Me.EditRokDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditRokDo.Size = New System.Drawing.Size(79, 20)
        Me.EditRokDo.StyleController = Me.BLayoutControl1
        Me.EditRokDo.TabIndex = 13
        Me.EditRokDo.VypniTriBodkyTlacitka = False
        '
        'LayoutRokDo
        '
        Me.LayoutRokDo.Control = Me.EditRokDo
        Me.LayoutRokDo.Location = New System.Drawing.Point(267, 0)
        Me.LayoutRokDo.Name = "LayoutRokDo"
        Me.LayoutRokDo.Size = New System.Drawing.Size(89, 30)
        Me.LayoutRokDo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutRokDo.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(16, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(16, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(16, 30)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditIgnorujNulovyDispStav
        '
        Me.BCheckEditIgnorujNulovyDispStav.EnterIndex = 0
        Me.BCheckEditIgnorujNulovyDispStav.EnterStop = False
        Me.BCheckEditIgnorujNulovyDispStav.HodnotaAutomatickyPamatat = True
        Me.BCheckEditIgnorujNulovyDispStav.Location = New System.Drawing.Point(5, 275)
        Me.BCheckEditIgnorujNulovyDispStav.Name = "BCheckEditIgnorujNulovyDispStav"
        Me.BCheckEditIgnorujNulovyDispStav.Properties.Caption = "Ignorovať karty s nulovým disponibilným stavom"
        Me.BCheckEditIgnorujNulovyDispStav.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditIgnorujNulovyDispStav.StyleController = Me.BLayoutControl1
        Me.BCheckEditIgnorujNulovyDispStav.TabIndex = 14
        '
        'BLayoutControlItemIgnorovatDispStav
        '
        Me.BLayoutControlItemIgnorovatDispStav.Control = Me.BCheckEditIgnorujNulovyDispStav
        Me.BLayoutControlItemIgnorovatDispStav.Location = New System.Drawing.Point(0, 270)
        Me.BLayoutControlItemIgnorovatDispStav.Name = "BLayoutControlItemIgnorovatDispStav"
        Me.BLayoutControlItemIgnorovatDispStav.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemIgnorovatDispStav.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemIgnorovatDispStav.TextVisible = False
        '
        'BCheckZahrnutAjPE
        '
        Me.BCheckZahrnutAjPE.EnterIndex = 0
        Me.BCheckZahrnutAjPE.EnterStop = False
        Me.BCheckZahrnutAjPE.HodnotaAutomatickyPamatat = True
        Me.BCheckZahrnutAjPE.Location = New System.Drawing.Point(5, 215)
        Me.BCheckZahrnutAjPE.Name = "BCheckZahrnutAjPE"
        Me.BCheckZahrnutAjPE.Properties.Caption = "Príjem externý"
        Me.BCheckZahrnutAjPE.Size = New System.Drawing.Size(591, 20)
        Me.BCheckZahrnutAjPE.StyleController = Me.BLayoutControl1
        Me.BCheckZahrnutAjPE.TabIndex = 15
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckZahrnutAjPE
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCheckZahrnutAjPI
        '
        Me.BCheckZahrnutAjPI.EnterIndex = 0
        Me.BCheckZahrnutAjPI.EnterStop = False
        Me.BCheckZahrnutAjPI.HodnotaAutomatickyPamatat = True
        Me.BCheckZahrnutAjPI.Location = New System.Drawing.Point(5, 245)
        Me.BCheckZahrnutAjPI.Name = "BCheckZahrnutAjPI"
        Me.BCheckZahrnutAjPI.Properties.Caption = "Príjem interný"
        Me.BCheckZahrnutAjPI.Size = New System.Drawing.Size(591, 20)
        Me.BCheckZahrnutAjPI.StyleController = Me.BLayoutControl1
        Me.BCheckZahrnutAjPI.TabIndex = 16
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckZahrnutAjPI
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BCheckZahrnutAjVE
        '
        Me.BCheckZahrnutAjVE.EnterIndex = 0
        Me.BCheckZahrnutAjVE.EnterStop = False
        Me.BCheckZahrnutAjVE.HodnotaAutomatickyPamatat = True
        Me.BCheckZahrnutAjVE.Location = New System.Drawing.Point(5, 155)
        Me.BCheckZahrnutAjVE.Name = "BCheckZahrnutAjVE"
        Me.BCheckZahrnutAjVE.Properties.Caption = "Výdaj externý"
        Me.BCheckZahrnutAjVE.Size = New System.Drawing.Size(591, 20)
        Me.BCheckZahrnutAjVE.StyleController = Me.BLayoutControl1
        Me.BCheckZahrnutAjVE.TabIndex = 18
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckZahrnutAjVE
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.Label1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 30)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(591, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Nepohyblivé zásoby vzhľadom na:"
        '
        'BCheckEditIgnorovatUplnePrazdne
        '
        Me.BCheckEditIgnorovatUplnePrazdne.EnterIndex = 0
        Me.BCheckEditIgnorovatUplnePrazdne.EnterStop = False
        Me.BCheckEditIgnorovatUplnePrazdne.HodnotaAutomatickyPamatat = True
        Me.BCheckEditIgnorovatUplnePrazdne.Location = New System.Drawing.Point(5, 335)
        Me.BCheckEditIgnorovatUplnePrazdne.Name = "BCheckEditIgnorovatUplnePrazdne"
        Me.BCheckEditIgnorovatUplnePrazdne.Properties.Caption = "Ignorovať karty kde VE, VI, PE, PI, začiatočný stav a koncový stav vybraných obdob" & _
            "í sú nulové"
        Me.BCheckEditIgnorovatUplnePrazdne.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditIgnorovatUplnePrazdne.StyleController = Me.BLayoutControl1
        Me.BCheckEditIgnorovatUplnePrazdne.TabIndex = 19
        '
        'BLayoutControlItemIgnorovatUplnePrazdne
        '
        Me.BLayoutControlItemIgnorovatUplnePrazdne.Control = Me.BCheckEditIgnorovatUplnePrazdne
        Me.BLayoutControlItemIgnorovatUplnePrazdne.Location = New System.Drawing.Point(0, 330)
        Me.BLayoutControlItemIgnorovatUplnePrazdne.Name = "BLayoutControlItemIgnorovatUplnePrazdne"
        Me.BLayoutControlItemIgnorovatUplnePrazdne.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemIgnorovatUplnePrazdne.Text = "Ignorovať karty kde zač. stav = 0, VE = 0, VI = 0, PE = 0, PI = 0 a kon. stav = 0"
        Me.BLayoutControlItemIgnorovatUplnePrazdne.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemIgnorovatUplnePrazdne.TextVisible = False
        '
        'BCalcEditZahrnutAjSPercenomPod
        '
        Me.BCalcEditZahrnutAjSPercenomPod.EnterIndex = 0
        Me.BCalcEditZahrnutAjSPercenomPod.EnterStop = False
        Me.BCalcEditZahrnutAjSPercenomPod.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZahrnutAjSPercenomPod.Location = New System.Drawing.Point(349, 305)
        Me.BCalcEditZahrnutAjSPercenomPod.Name = "BCalcEditZahrnutAjSPercenomPod"
        Me.BCalcEditZahrnutAjSPercenomPod.NemenitDisabledColor = False
        Me.BCalcEditZahrnutAjSPercenomPod.NezobrazovatKalkulacku = True
        Me.BCalcEditZahrnutAjSPercenomPod.NezobrazovatNulu = False
        Me.BCalcEditZahrnutAjSPercenomPod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZahrnutAjSPercenomPod.Size = New System.Drawing.Size(66, 20)
        Me.BCalcEditZahrnutAjSPercenomPod.StyleController = Me.BLayoutControl1
        Me.BCalcEditZahrnutAjSPercenomPod.TabIndex = 20
        Me.BCalcEditZahrnutAjSPercenomPod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZahrnutAjPodPercento
        '
        Me.BLayoutControlItemZahrnutAjPodPercento.Control = Me.BCalcEditZahrnutAjSPercenomPod
        Me.BLayoutControlItemZahrnutAjPodPercento.Location = New System.Drawing.Point(0, 300)
        Me.BLayoutControlItemZahrnutAjPodPercento.Name = "BLayoutControlItemZahrnutAjPodPercento"
        Me.BLayoutControlItemZahrnutAjPodPercento.Size = New System.Drawing.Size(420, 30)
        Me.BLayoutControlItemZahrnutAjPodPercento.Text = "Medzi nepohyblivé zahrnúť aj karty, kde pohyb predstavuje menej ako"
        Me.BLayoutControlItemZahrnutAjPodPercento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemZahrnutAjPodPercento.TextSize = New System.Drawing.Size(339, 13)
        Me.BLayoutControlItemZahrnutAjPodPercento.TextToControlDistance = 5
        '
        'SimpleLabelItemDoplnitTextPercento
        '
        Me.SimpleLabelItemDoplnitTextPercento.AllowHotTrack = False
        Me.SimpleLabelItemDoplnitTextPercento.Location = New System.Drawing.Point(420, 300)
        Me.SimpleLabelItemDoplnitTextPercento.Name = "SimpleLabelItemDoplnitTextPercento"
        Me.SimpleLabelItemDoplnitTextPercento.Size = New System.Drawing.Size(181, 30)
        Me.SimpleLabelItemDoplnitTextPercento.Text = "% zo stavu na začiatku obdobia"
        Me.SimpleLabelItemDoplnitTextPercento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDoplnitTextPercento.TextSize = New System.Drawing.Size(153, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(356, 60)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(245, 60)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditSumarnyPrehlad
        '
        Me.BCheckEditSumarnyPrehlad.EnterIndex = 0
        Me.BCheckEditSumarnyPrehlad.EnterStop = False
        Me.BCheckEditSumarnyPrehlad.HodnotaAutomatickyPamatat = True
        Me.BCheckEditSumarnyPrehlad.Location = New System.Drawing.Point(361, 35)
        Me.BCheckEditSumarnyPrehlad.Name = "BCheckEditSumarnyPrehlad"
        Me.BCheckEditSumarnyPrehlad.Properties.Caption = "Sumárny prehľad"
        Me.BCheckEditSumarnyPrehlad.Size = New System.Drawing.Size(235, 20)
        Me.BCheckEditSumarnyPrehlad.StyleController = Me.BLayoutControl1
        Me.BCheckEditSumarnyPrehlad.TabIndex = 21
        '
        'BLayoutControlItemSumarnyPrehlad
        '
        Me.BLayoutControlItemSumarnyPrehlad.Control = Me.BCheckEditSumarnyPrehlad
        Me.BLayoutControlItemSumarnyPrehlad.Location = New System.Drawing.Point(356, 30)
        Me.BLayoutControlItemSumarnyPrehlad.Name = "BLayoutControlItemSumarnyPrehlad"
        Me.BLayoutControlItemSumarnyPrehlad.Size = New System.Drawing.Size(245, 30)
        Me.BLayoutControlItemSumarnyPrehlad.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSumarnyPrehlad.TextVisible = False
        '
        'BCheckEditIgnorovatKartySnulovymStavom
        '
        Me.BCheckEditIgnorovatKartySnulovymStavom.EnterIndex = 0
        Me.BCheckEditIgnorovatKartySnulovymStavom.EnterStop = False
        Me.BCheckEditIgnorovatKartySnulovymStavom.HodnotaAutomatickyPamatat = True
        Me.BCheckEditIgnorovatKartySnulovymStavom.Location = New System.Drawing.Point(5, 365)
        Me.BCheckEditIgnorovatKartySnulovymStavom.Name = "BCheckEditIgnorovatKartySnulovymStavom"
        Me.BCheckEditIgnorovatKartySnulovymStavom.Properties.Caption = "Ignorovať karty s nulovým stavom na začiatku obdobia"
        Me.BCheckEditIgnorovatKartySnulovymStavom.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditIgnorovatKartySnulovymStavom.StyleController = Me.BLayoutControl1
        Me.BCheckEditIgnorovatKartySnulovymStavom.TabIndex = 22
        '
        'BLayoutControlItemIgnorovatKartySnulovymStavom
        '
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.Control = Me.BCheckEditIgnorovatKartySnulovymStavom
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.Location = New System.Drawing.Point(0, 360)
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.Name = "BLayoutControlItemIgnorovatKartySnulovymStavom"
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemIgnorovatKartySnulovymStavom.TextVisible = False
        '
        'BCheckEditZobrazitGrid
        '
        Me.BCheckEditZobrazitGrid.EnterIndex = 0
        Me.BCheckEditZobrazitGrid.EnterStop = False
        Me.BCheckEditZobrazitGrid.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZobrazitGrid.Location = New System.Drawing.Point(5, 395)
        Me.BCheckEditZobrazitGrid.Name = "BCheckEditZobrazitGrid"
        Me.BCheckEditZobrazitGrid.Properties.Caption = "Pred načítaním zostavy zobraziť grid"
        Me.BCheckEditZobrazitGrid.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditZobrazitGrid.StyleController = Me.BLayoutControl1
        Me.BCheckEditZobrazitGrid.TabIndex = 23
        '
        'layZobrazitGrid
        '
        Me.layZobrazitGrid.Control = Me.BCheckEditZobrazitGrid
        Me.layZobrazitGrid.Location = New System.Drawing.Point(0, 390)
        Me.layZobrazitGrid.Name = "layZobrazitGrid"
        Me.layZobrazitGrid.Size = New System.Drawing.Size(601, 30)
        Me.layZobrazitGrid.Text = "Zobraziť grid"
        Me.layZobrazitGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layZobrazitGrid.TextVisible = False
        '
        'TlacakNepohyblivaZasoba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakNepohyblivaZasoba"
        Me.Size = New System.Drawing.Size(601, 433)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZahrnutAjVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkupKariet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkupKariet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberDodavatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditMesiacOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiacOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditRokOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRokOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditMesiacDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiacDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditRokDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRokDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIgnorujNulovyDispStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIgnorovatDispStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZahrnutAjPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZahrnutAjPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZahrnutAjVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIgnorovatUplnePrazdne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIgnorovatUplnePrazdne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZahrnutAjSPercenomPod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZahrnutAjPodPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDoplnitTextPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumarnyPrehlad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSumarnyPrehlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIgnorovatKartySnulovymStavom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIgnorovatKartySnulovymStavom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazitGrid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazitGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
