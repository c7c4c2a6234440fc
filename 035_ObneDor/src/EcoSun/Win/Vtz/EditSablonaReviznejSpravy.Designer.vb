Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSablonaReviznejSpravy
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSablonaReviznejSpravy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditGenerovatZPoloziek = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditGenerovanieSablony = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BRichEditControlNahladSablony = New ObneDor.Fw.Win.bRichEditControl()
        Me.BLookUpEditSablonaCestaNazovSuboru = New ObneDor.Fw.Win.bLookUpEditSablona()
        Me.BImageComboBoxEditTypReviznejSpravy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypElektrickehoZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDruhPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDruhZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.lciDruhMerania = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditGenerovatZPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditGenerovanieSablony.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSablonaCestaNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypElektrickehoZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDruhMerania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 517)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(784, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatZPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditGenerovanieSablony)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlNahladSablony)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSablonaCestaNazovSuboru)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhVTZ)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 486)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditGenerovatZPoloziek
        '
        Me.BCheckEditGenerovatZPoloziek.EnterIndex = 0
        Me.BCheckEditGenerovatZPoloziek.EnterStop = False
        Me.BCheckEditGenerovatZPoloziek.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerovatZPoloziek.Location = New System.Drawing.Point(404, 12)
        Me.BCheckEditGenerovatZPoloziek.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGenerovatZPoloziek.Name = "BCheckEditGenerovatZPoloziek"
        Me.BCheckEditGenerovatZPoloziek.Properties.Caption = "V šablóne sú údaje z položiek zariadenia"
        Me.BCheckEditGenerovatZPoloziek.Size = New System.Drawing.Size(368, 19)
        Me.BCheckEditGenerovatZPoloziek.StyleController = Me.BLayoutControl1
        Me.BCheckEditGenerovatZPoloziek.TabIndex = 13
        '
        'BImageComboBoxEditGenerovanieSablony
        '
        Me.BImageComboBoxEditGenerovanieSablony.EnterIndex = 0
        Me.BImageComboBoxEditGenerovanieSablony.EnterStop = False
        Me.BImageComboBoxEditGenerovanieSablony.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditGenerovanieSablony.Location = New System.Drawing.Point(138, 12)
        Me.BImageComboBoxEditGenerovanieSablony.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditGenerovanieSablony.Name = "BImageComboBoxEditGenerovanieSablony"
        Me.BImageComboBoxEditGenerovanieSablony.NoUpAndDown = True
        Me.BImageComboBoxEditGenerovanieSablony.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditGenerovanieSablony.Size = New System.Drawing.Size(242, 20)
        Me.BImageComboBoxEditGenerovanieSablony.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditGenerovanieSablony.TabIndex = 12
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhZariadenia.Location = New System.Drawing.Point(530, 35)
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhZariadenia.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.TabIndex = 11
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BRichEditControlNahladSablony
        '
        Me.BRichEditControlNahladSablony.DocumentViewDirection = DevExpress.XtraRichEdit.DocumentViewDirection.Auto
        Me.BRichEditControlNahladSablony.Location = New System.Drawing.Point(12, 193)
        Me.BRichEditControlNahladSablony.MenuManager = Me.BarManagerEdit
        Me.BRichEditControlNahladSablony.Name = "BRichEditControlNahladSablony"
        Me.BRichEditControlNahladSablony.Size = New System.Drawing.Size(760, 281)
        Me.BRichEditControlNahladSablony.TabIndex = 10
        '
        'BLookUpEditSablonaCestaNazovSuboru
        '
        Me.BLookUpEditSablonaCestaNazovSuboru.DajLenPrezeranie = False
        Me.BLookUpEditSablonaCestaNazovSuboru.EditValueObject = Nothing
        Me.BLookUpEditSablonaCestaNazovSuboru.EditValueString = Nothing
        Me.BLookUpEditSablonaCestaNazovSuboru.EnterIndex = 0
        Me.BLookUpEditSablonaCestaNazovSuboru.EnterStop = False
        Me.BLookUpEditSablonaCestaNazovSuboru.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSablonaCestaNazovSuboru.Location = New System.Drawing.Point(138, 131)
        Me.BLookUpEditSablonaCestaNazovSuboru.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSablonaCestaNazovSuboru.Name = "BLookUpEditSablonaCestaNazovSuboru"
        Me.BLookUpEditSablonaCestaNazovSuboru.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablonaCestaNazovSuboru.NoUpAndDown = True
        Me.BLookUpEditSablonaCestaNazovSuboru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSablonaCestaNazovSuboru.Size = New System.Drawing.Size(634, 20)
        Me.BLookUpEditSablonaCestaNazovSuboru.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSablonaCestaNazovSuboru.TabIndex = 9
        Me.BLookUpEditSablonaCestaNazovSuboru.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypReviznejSpravy
        '
        Me.BImageComboBoxEditTypReviznejSpravy.EnterIndex = 0
        Me.BImageComboBoxEditTypReviznejSpravy.EnterStop = False
        Me.BImageComboBoxEditTypReviznejSpravy.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypReviznejSpravy.Location = New System.Drawing.Point(138, 84)
        Me.BImageComboBoxEditTypReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypReviznejSpravy.Name = "BImageComboBoxEditTypReviznejSpravy"
        Me.BImageComboBoxEditTypReviznejSpravy.NoUpAndDown = True
        Me.BImageComboBoxEditTypReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypReviznejSpravy.Size = New System.Drawing.Size(242, 20)
        Me.BImageComboBoxEditTypReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypReviznejSpravy.TabIndex = 8
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterIndex = 0
        Me.BLookUpEditXnoDruhPrehliadky.EnterStop = False
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhPrehliadky.Location = New System.Drawing.Point(530, 107)
        Me.BLookUpEditXnoDruhPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.TabIndex = 7
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniNovy = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategReviznejSpravy
        '
        Me.BLookUpEditXnoKategReviznejSpravy.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategReviznejSpravy.DetailMember = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.EditValueObject = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.EnterIndex = 0
        Me.BLookUpEditXnoKategReviznejSpravy.EnterStop = False
        Me.BLookUpEditXnoKategReviznejSpravy.Funkcie = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKategReviznejSpravy.Location = New System.Drawing.Point(138, 60)
        Me.BLookUpEditXnoKategReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategReviznejSpravy.Name = "BLookUpEditXnoKategReviznejSpravy"
        Me.BLookUpEditXnoKategReviznejSpravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategReviznejSpravy.NoUpAndDown = True
        Me.BLookUpEditXnoKategReviznejSpravy.ParentObject = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategReviznejSpravy.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditXnoKategReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategReviznejSpravy.TabIndex = 6
        Me.BLookUpEditXnoKategReviznejSpravy.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategReviznejSpravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategReviznejSpravy.VypniNovy = False
        Me.BLookUpEditXnoKategReviznejSpravy.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypElektrickehoZariadenia
        '
        Me.BImageComboBoxEditTypElektrickehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditTypElektrickehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditTypElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Location = New System.Drawing.Point(530, 59)
        Me.BImageComboBoxEditTypElektrickehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Name = "BImageComboBoxEditTypElektrickehoZariadenia"
        Me.BImageComboBoxEditTypElektrickehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Size = New System.Drawing.Size(242, 20)
        Me.BImageComboBoxEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypElektrickehoZariadenia.TabIndex = 5
        '
        'BImageComboBoxEditDruhVTZ
        '
        Me.BImageComboBoxEditDruhVTZ.EnterIndex = 0
        Me.BImageComboBoxEditDruhVTZ.EnterStop = False
        Me.BImageComboBoxEditDruhVTZ.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhVTZ.Location = New System.Drawing.Point(138, 36)
        Me.BImageComboBoxEditDruhVTZ.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhVTZ.Name = "BImageComboBoxEditDruhVTZ"
        Me.BImageComboBoxEditDruhVTZ.NoUpAndDown = True
        Me.BImageComboBoxEditDruhVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhVTZ.Size = New System.Drawing.Size(242, 20)
        Me.BImageComboBoxEditDruhVTZ.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhVTZ.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItemTypElektrickehoZariadenia, Me.BLayoutControlItem3, Me.BLayoutControlItemDruhPrehliadky, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItemDruhZariadenia, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.lciDruhMerania})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(784, 486)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditDruhVTZ
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItem1.Text = "Druh VTZ"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItemTypElektrickehoZariadenia
        '
        Me.BLayoutControlItemTypElektrickehoZariadenia.Control = Me.BImageComboBoxEditTypElektrickehoZariadenia
        Me.BLayoutControlItemTypElektrickehoZariadenia.Location = New System.Drawing.Point(392, 47)
        Me.BLayoutControlItemTypElektrickehoZariadenia.Name = "BLayoutControlItemTypElektrickehoZariadenia"
        Me.BLayoutControlItemTypElektrickehoZariadenia.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItemTypElektrickehoZariadenia.Text = "Typ elekt. zariadenia"
        Me.BLayoutControlItemTypElektrickehoZariadenia.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXnoKategReviznejSpravy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItem3.Text = "Kategória revíznej správy"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItemDruhPrehliadky
        '
        Me.BLayoutControlItemDruhPrehliadky.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.BLayoutControlItemDruhPrehliadky.Location = New System.Drawing.Point(392, 95)
        Me.BLayoutControlItemDruhPrehliadky.Name = "BLayoutControlItemDruhPrehliadky"
        Me.BLayoutControlItemDruhPrehliadky.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItemDruhPrehliadky.Text = "Druh prehliadky"
        Me.BLayoutControlItemDruhPrehliadky.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BImageComboBoxEditTypReviznejSpravy
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(372, 47)
        Me.BLayoutControlItem5.Text = "Typ revíznej správy"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditSablonaCestaNazovSuboru
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(764, 24)
        Me.BLayoutControlItem6.Text = "Typ šablony"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItem7.Control = Me.BRichEditControlNahladSablony
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 163)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(764, 303)
        Me.BLayoutControlItem7.Text = "Náhľad šablóny revíznej správy"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(178, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 143)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 20)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 20)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(764, 20)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(372, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(20, 119)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDruhZariadenia
        '
        Me.BLayoutControlItemDruhZariadenia.Control = Me.BLookUpEditXnoDruhZariadenia
        Me.BLayoutControlItemDruhZariadenia.Location = New System.Drawing.Point(392, 23)
        Me.BLayoutControlItemDruhZariadenia.Name = "BLayoutControlItemDruhZariadenia"
        Me.BLayoutControlItemDruhZariadenia.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItemDruhZariadenia.Text = "Druh zariadenia"
        Me.BLayoutControlItemDruhZariadenia.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditGenerovanieSablony
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(372, 24)
        Me.BLayoutControlItem2.Text = "Šablónu generovať z"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditGenerovatZPoloziek
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(392, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(372, 23)
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextToControlDistance = 0
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        Me.BLookUpEditXnoDruhMerania.Funkcie = Nothing
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhMerania.Location = New System.Drawing.Point(530, 83)
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhMerania.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.TabIndex = 14
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniNovy = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'lciDruhMerania
        '
        Me.lciDruhMerania.Control = Me.BLookUpEditXnoDruhMerania
        Me.lciDruhMerania.Location = New System.Drawing.Point(392, 71)
        Me.lciDruhMerania.Name = "lciDruhMerania"
        Me.lciDruhMerania.Size = New System.Drawing.Size(372, 24)
        Me.lciDruhMerania.Text = "Druh merania"
        Me.lciDruhMerania.TextSize = New System.Drawing.Size(123, 13)
        '
        'EditSablonaReviznejSpravy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditSablonaReviznejSpravy.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditSablonaReviznejSpravy"
        Me.Text = "Šablóna revíznej správy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditGenerovatZPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditGenerovanieSablony.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSablonaCestaNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypElektrickehoZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDruhMerania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDruhVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypElektrickehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypElektrickehoZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategReviznejSpravy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemDruhPrehliadky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypReviznejSpravy As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSablonaCestaNazovSuboru As ObneDor.Fw.Win.bLookUpEditSablona
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRichEditControlNahladSablony As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhZariadenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemDruhZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditGenerovanieSablony As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatZPoloziek As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents lciDruhMerania As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
