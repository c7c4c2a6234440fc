Namespace EcoSun.Win.Fenrevel
Partial Class FormVypocetZapozicek
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVypocetZapozicek))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditKarta1 = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.BSearchLookUpEditKarta1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumVystavenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumDP = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVyluceneDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVyluceneOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditPovolitDuplicitu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.VytvorZoznam = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridZoznam = New ObneDor.Fw.Win.uPanelGrid()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditLinqTypZber = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatUP = New ObneDor.Fw.Win.bDateEdit()
        Me.bLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckedComboBoxEditZakazky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditNaplnat = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemTriedeniePoloziek = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemOrganizacie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZakazka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemObdobie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciNeskladovaKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BSearchLookUpEditKarta1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyluceneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyluceneDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyluceneOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyluceneOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPovolitDuplicitu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqTypZber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditNaplnat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTriedeniePoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNeskladovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditKarta1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumVystavenia)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDP)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditVyluceneDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditVyluceneOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPovolitDuplicitu)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditCena)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControlMain.Controls.Add(Me.VytvorZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqTypZber)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatUP)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpEditObdobie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditZakazky)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditOrganizacie)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditNaplnat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(201, 446, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1017, 499)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditKarta1
        '
        Me.BSearchLookUpEditKarta1.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta1.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta1.DetailMember = Nothing
        Me.BSearchLookUpEditKarta1.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta1.EnterIndex = 0
        Me.BSearchLookUpEditKarta1.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta1.EnterStop = False
        Me.BSearchLookUpEditKarta1.Funkcie = Nothing
        Me.BSearchLookUpEditKarta1.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta1.LinqIFSource = Nothing
        Me.BSearchLookUpEditKarta1.Location = New System.Drawing.Point(607, 100)
        Me.BSearchLookUpEditKarta1.Name = "BSearchLookUpEditKarta1"
        Me.BSearchLookUpEditKarta1.NoUpAndDown = True
        Me.BSearchLookUpEditKarta1.OknoZVonka = False
        Me.BSearchLookUpEditKarta1.ParentObject = Nothing
        Me.BSearchLookUpEditKarta1.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKarta1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKarta1.Properties.NullText = "-"
        Me.BSearchLookUpEditKarta1.Properties.PopupView = Me.BSearchLookUpEditKarta1View
        Me.BSearchLookUpEditKarta1.Size = New System.Drawing.Size(394, 20)
        Me.BSearchLookUpEditKarta1.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditKarta1.TabIndex = 102
        Me.BSearchLookUpEditKarta1.View = Nothing
        Me.BSearchLookUpEditKarta1.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta1.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditKarta1.ZapniPictureButtons = False
        '
        'BSearchLookUpEditKarta1View
        '
        Me.BSearchLookUpEditKarta1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditKarta1View.Name = "BSearchLookUpEditKarta1View"
        Me.BSearchLookUpEditKarta1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditKarta1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumVystavenia
        '
        Me.BDateEditDatumVystavenia.EditValue = Nothing
        Me.BDateEditDatumVystavenia.EnterIndex = 0
        Me.BDateEditDatumVystavenia.EnterStop = False
        Me.BDateEditDatumVystavenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystavenia.Location = New System.Drawing.Point(851, 78)
        Me.BDateEditDatumVystavenia.Name = "BDateEditDatumVystavenia"
        Me.BDateEditDatumVystavenia.NoUpAndDown = True
        Me.BDateEditDatumVystavenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVystavenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystavenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystavenia.Size = New System.Drawing.Size(150, 20)
        Me.BDateEditDatumVystavenia.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumVystavenia.TabIndex = 101
        '
        'BDateEditDatumDP
        '
        Me.BDateEditDatumDP.EditValue = Nothing
        Me.BDateEditDatumDP.EnterIndex = 0
        Me.BDateEditDatumDP.EnterStop = False
        Me.BDateEditDatumDP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDP.Location = New System.Drawing.Point(851, 56)
        Me.BDateEditDatumDP.Name = "BDateEditDatumDP"
        Me.BDateEditDatumDP.NoUpAndDown = True
        Me.BDateEditDatumDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDP.Size = New System.Drawing.Size(150, 20)
        Me.BDateEditDatumDP.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDP.TabIndex = 100
        '
        'BDateEditVyluceneDo
        '
        Me.BDateEditVyluceneDo.EditValue = Nothing
        Me.BDateEditVyluceneDo.EnterIndex = 0
        Me.BDateEditVyluceneDo.EnterStop = False
        Me.BDateEditVyluceneDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditVyluceneDo.Location = New System.Drawing.Point(385, 122)
        Me.BDateEditVyluceneDo.Name = "BDateEditVyluceneDo"
        Me.BDateEditVyluceneDo.NoUpAndDown = True
        Me.BDateEditVyluceneDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyluceneDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyluceneDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVyluceneDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVyluceneDo.Size = New System.Drawing.Size(118, 20)
        Me.BDateEditVyluceneDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditVyluceneDo.TabIndex = 99
        '
        'BDateEditVyluceneOd
        '
        Me.BDateEditVyluceneOd.EditValue = Nothing
        Me.BDateEditVyluceneOd.EnterIndex = 0
        Me.BDateEditVyluceneOd.EnterStop = False
        Me.BDateEditVyluceneOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditVyluceneOd.Location = New System.Drawing.Point(240, 122)
        Me.BDateEditVyluceneOd.Name = "BDateEditVyluceneOd"
        Me.BDateEditVyluceneOd.NoUpAndDown = True
        Me.BDateEditVyluceneOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyluceneOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyluceneOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVyluceneOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVyluceneOd.Size = New System.Drawing.Size(115, 20)
        Me.BDateEditVyluceneOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditVyluceneOd.TabIndex = 98
        '
        'BCheckEditPovolitDuplicitu
        '
        Me.BCheckEditPovolitDuplicitu.EnterIndex = 0
        Me.BCheckEditPovolitDuplicitu.EnterStop = False
        Me.BCheckEditPovolitDuplicitu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPovolitDuplicitu.Location = New System.Drawing.Point(521, 78)
        Me.BCheckEditPovolitDuplicitu.Name = "BCheckEditPovolitDuplicitu"
        Me.BCheckEditPovolitDuplicitu.Properties.Caption = "Povoliť duplicitné generovanie"
        Me.BCheckEditPovolitDuplicitu.Size = New System.Drawing.Size(232, 19)
        Me.BCheckEditPovolitDuplicitu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPovolitDuplicitu.TabIndex = 97
        '
        'BImageComboBoxEditCena
        '
        Me.BImageComboBoxEditCena.EditValue = ""
        Me.BImageComboBoxEditCena.EnterIndex = 0
        Me.BImageComboBoxEditCena.EnterMoveNextControl = True
        Me.BImageComboBoxEditCena.EnterStop = False
        Me.BImageComboBoxEditCena.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditCena.Location = New System.Drawing.Point(607, 56)
        Me.BImageComboBoxEditCena.Name = "BImageComboBoxEditCena"
        Me.BImageComboBoxEditCena.NoUpAndDown = True
        Me.BImageComboBoxEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditCena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditCena.Properties.NullText = "-"
        Me.BImageComboBoxEditCena.Size = New System.Drawing.Size(146, 20)
        Me.BImageComboBoxEditCena.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditCena.TabIndex = 96
        Me.BImageComboBoxEditCena.Tag = "1"
        Me.BImageComboBoxEditCena.ToolTip = "Číselník - F3"
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(385, 100)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(118, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDo.TabIndex = 33
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(240, 100)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(115, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditOd.TabIndex = 32
        '
        'VytvorZoznam
        '
        Me.VytvorZoznam.EnterIndex = 0
        Me.VytvorZoznam.EnterMoveNextControl = False
        Me.VytvorZoznam.EnterStop = False
        Me.VytvorZoznam.ImageOptions.Image = My.Resources.Resources.katalog
        Me.VytvorZoznam.Location = New System.Drawing.Point(16, 154)
        Me.VytvorZoznam.Name = "VytvorZoznam"
        Me.VytvorZoznam.PaintDisabledAsEnabled = False
        Me.VytvorZoznam.Size = New System.Drawing.Size(191, 22)
        Me.VytvorZoznam.StyleController = Me.BLayoutControlMain
        Me.VytvorZoznam.TabIndex = 31
        Me.VytvorZoznam.Text = "Vytvoriť podklad"
        Me.VytvorZoznam.Visible = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton1.Location = New System.Drawing.Point(227, 154)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(276, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControlMain
        Me.BSimpleButton1.TabIndex = 9
        Me.BSimpleButton1.Text = "Vybrať zapožičané položky"
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = Nothing
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        Me.UPanelGridZoznam.Location = New System.Drawing.Point(8, 186)
        Me.UPanelGridZoznam.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.Size = New System.Drawing.Size(1001, 305)
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.TabIndex = 8
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(863, 152)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(138, 24)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Koniec"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(636, 152)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(225, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Vygenerovať faktúry"
        '
        'BSearchLookUpEditLinqTypZber
        '
        Me.BSearchLookUpEditLinqTypZber.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqTypZber.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqTypZber.DetailMember = Nothing
        Me.BSearchLookUpEditLinqTypZber.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqTypZber.EnterIndex = 0
        Me.BSearchLookUpEditLinqTypZber.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqTypZber.EnterStop = False
        Me.BSearchLookUpEditLinqTypZber.Funkcie = Nothing
        Me.BSearchLookUpEditLinqTypZber.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditLinqTypZber.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqTypZber.Location = New System.Drawing.Point(607, 34)
        Me.BSearchLookUpEditLinqTypZber.Name = "BSearchLookUpEditLinqTypZber"
        Me.BSearchLookUpEditLinqTypZber.NoUpAndDown = True
        Me.BSearchLookUpEditLinqTypZber.OknoZVonka = False
        Me.BSearchLookUpEditLinqTypZber.ParentObject = Nothing
        Me.BSearchLookUpEditLinqTypZber.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqTypZber.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqTypZber.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqTypZber.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqTypZber.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqTypZber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqTypZber.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqTypZber.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqTypZber.Size = New System.Drawing.Size(146, 20)
        Me.BSearchLookUpEditLinqTypZber.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqTypZber.TabIndex = 14
        Me.BSearchLookUpEditLinqTypZber.View = Nothing
        Me.BSearchLookUpEditLinqTypZber.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqTypZber.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqTypZber.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatUP
        '
        Me.BDateEditDatUP.EditValue = Nothing
        Me.BDateEditDatUP.EnterIndex = 0
        Me.BDateEditDatUP.EnterStop = False
        Me.BDateEditDatUP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUP.Location = New System.Drawing.Point(851, 34)
        Me.BDateEditDatUP.Name = "BDateEditDatUP"
        Me.BDateEditDatUP.NoUpAndDown = True
        Me.BDateEditDatUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatUP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatUP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUP.Size = New System.Drawing.Size(150, 20)
        Me.BDateEditDatUP.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatUP.TabIndex = 13
        '
        'bLookUpEditObdobie
        '
        Me.bLookUpEditObdobie.DajLenPrezeranie = False
        Me.bLookUpEditObdobie.EditValueObject = Nothing
        Me.bLookUpEditObdobie.EnterIndex = 0
        Me.bLookUpEditObdobie.EnterStop = False
        Me.bLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.bLookUpEditObdobie.Location = New System.Drawing.Point(102, 100)
        Me.bLookUpEditObdobie.Name = "bLookUpEditObdobie"
        Me.bLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.bLookUpEditObdobie.NoUpAndDown = True
        Me.bLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditObdobie.Size = New System.Drawing.Size(107, 20)
        Me.bLookUpEditObdobie.StyleController = Me.BLayoutControlMain
        Me.bLookUpEditObdobie.TabIndex = 10
        Me.bLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditZakazky
        '
        Me.BCheckedComboBoxEditZakazky.EditValue = ""
        Me.BCheckedComboBoxEditZakazky.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZakazky.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditZakazky.Location = New System.Drawing.Point(102, 78)
        Me.BCheckedComboBoxEditZakazky.Name = "BCheckedComboBoxEditZakazky"
        Me.BCheckedComboBoxEditZakazky.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZakazky.NoUpAndDown = False
        Me.BCheckedComboBoxEditZakazky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZakazky.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZakazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditZakazky.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZakazky.Size = New System.Drawing.Size(401, 20)
        Me.BCheckedComboBoxEditZakazky.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditZakazky.TabIndex = 6
        '
        'BCheckedComboBoxEditOrganizacie
        '
        Me.BCheckedComboBoxEditOrganizacie.EditValue = ""
        Me.BCheckedComboBoxEditOrganizacie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOrganizacie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditOrganizacie.Location = New System.Drawing.Point(102, 56)
        Me.BCheckedComboBoxEditOrganizacie.Name = "BCheckedComboBoxEditOrganizacie"
        Me.BCheckedComboBoxEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOrganizacie.NoUpAndDown = False
        Me.BCheckedComboBoxEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditOrganizacie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOrganizacie.Size = New System.Drawing.Size(401, 20)
        Me.BCheckedComboBoxEditOrganizacie.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditOrganizacie.TabIndex = 6
        '
        'BImageComboBoxEditNaplnat
        '
        Me.BImageComboBoxEditNaplnat.EnterIndex = 0
        Me.BImageComboBoxEditNaplnat.EnterStop = False
        Me.BImageComboBoxEditNaplnat.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditNaplnat.Location = New System.Drawing.Point(102, 34)
        Me.BImageComboBoxEditNaplnat.Name = "BImageComboBoxEditNaplnat"
        Me.BImageComboBoxEditNaplnat.NoUpAndDown = True
        Me.BImageComboBoxEditNaplnat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditNaplnat.Size = New System.Drawing.Size(210, 20)
        Me.BImageComboBoxEditNaplnat.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditNaplnat.TabIndex = 30
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(1017, 499)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 178)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1003, 307)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.AppearanceGroup.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.BLayoutControlGroup1.CustomizationFormText = "Výber zápožičiek"
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemTriedeniePoloziek, Me.BEmptySpaceItem1, Me.BLayoutControlItemOrganizacie, Me.BLayoutControlItemZakazka, Me.LayoutControlItemObdobie, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.layOd, Me.layDo, Me.EmptySpaceItem5, Me.SimpleLabelItem1, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem4})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(505, 178)
        Me.BLayoutControlGroup1.Text = "Výber zápožičiek"
        '
        'BLayoutControlItemTriedeniePoloziek
        '
        Me.BLayoutControlItemTriedeniePoloziek.Control = Me.BImageComboBoxEditNaplnat
        Me.BLayoutControlItemTriedeniePoloziek.CustomizationFormText = "Triedenie podľa"
        Me.BLayoutControlItemTriedeniePoloziek.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemTriedeniePoloziek.Name = "BLayoutControlItemTriedeniePoloziek"
        Me.BLayoutControlItemTriedeniePoloziek.Size = New System.Drawing.Size(298, 22)
        Me.BLayoutControlItemTriedeniePoloziek.Text = "Rozsah"
        Me.BLayoutControlItemTriedeniePoloziek.TextSize = New System.Drawing.Size(84, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(298, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(191, 22)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOrganizacie
        '
        Me.BLayoutControlItemOrganizacie.Control = Me.BCheckedComboBoxEditOrganizacie
        Me.BLayoutControlItemOrganizacie.CustomizationFormText = "Hlavný dodávateľ"
        Me.BLayoutControlItemOrganizacie.Location = New System.Drawing.Point(0, 22)
        Me.BLayoutControlItemOrganizacie.Name = "BLayoutControlItemOrganizacie"
        Me.BLayoutControlItemOrganizacie.Size = New System.Drawing.Size(489, 22)
        Me.BLayoutControlItemOrganizacie.Text = "Organizácia"
        Me.BLayoutControlItemOrganizacie.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItemZakazka
        '
        Me.BLayoutControlItemZakazka.Control = Me.BCheckedComboBoxEditZakazky
        Me.BLayoutControlItemZakazka.CustomizationFormText = "Hlavný dodávateľ"
        Me.BLayoutControlItemZakazka.Location = New System.Drawing.Point(0, 44)
        Me.BLayoutControlItemZakazka.Name = "BLayoutControlItemZakazka"
        Me.BLayoutControlItemZakazka.Size = New System.Drawing.Size(489, 22)
        Me.BLayoutControlItemZakazka.Text = "Zákazka"
        Me.BLayoutControlItemZakazka.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.bLookUpEditObdobie
        Me.LayoutControlItemObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(195, 22)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButton1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(211, 120)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.VytvorZoznam
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(193, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        Me.BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(193, 120)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(18, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layOd
        '
        Me.layOd.Control = Me.BDateEditOd
        Me.layOd.Location = New System.Drawing.Point(205, 66)
        Me.layOd.Name = "layOd"
        Me.layOd.Size = New System.Drawing.Size(136, 22)
        Me.layOd.Text = "Od"
        Me.layOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layOd.TextSize = New System.Drawing.Size(14, 13)
        Me.layOd.TextToControlDistance = 5
        '
        'layDo
        '
        Me.layDo.Control = Me.BDateEditDo
        Me.layDo.Location = New System.Drawing.Point(351, 66)
        Me.layDo.Name = "layDo"
        Me.layDo.Size = New System.Drawing.Size(138, 22)
        Me.layDo.Text = "Do"
        Me.layDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDo.TextSize = New System.Drawing.Size(13, 13)
        Me.layDo.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 110)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(489, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 88)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(195, 22)
        Me.SimpleLabelItem1.Text = "Vylúčené obdobie"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEditVyluceneOd
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(205, 88)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(136, 22)
        Me.BLayoutControlItem6.Text = "Od"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BDateEditVyluceneDo
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(351, 88)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(138, 22)
        Me.BLayoutControlItem7.Text = "Do"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(195, 66)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 44)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(341, 66)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 44)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.AppearanceGroup.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem11, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemGenerovat, Me.BEmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.lciNeskladovaKarta})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(505, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(498, 178)
        Me.BLayoutControlGroup2.Text = "Parametre faktúry"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSearchLookUpEditLinqTypZber
        Me.LayoutControlItem12.CustomizationFormText = "Typ zbernej FA"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(234, 22)
        Me.LayoutControlItem12.Text = "Typ FA"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditDatUP
        Me.LayoutControlItem11.CustomizationFormText = "Účtovné plnenie"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(238, 22)
        Me.LayoutControlItem11.Text = "Účtovné plnenie"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(342, 118)
        Me.BLayoutControlItemZrusit.MaxSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.MinSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemGenerovat
        '
        Me.BLayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemGenerovat.Location = New System.Drawing.Point(115, 118)
        Me.BLayoutControlItemGenerovat.Name = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Size = New System.Drawing.Size(227, 26)
        Me.BLayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGenerovat.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 88)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(482, 30)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(234, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 66)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(115, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditCena
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 22)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(234, 22)
        Me.BLayoutControlItem3.Text = "Cena"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditPovolitDuplicitu
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 44)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(234, 22)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BDateEditDatumDP
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(244, 22)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(238, 22)
        Me.BLayoutControlItem8.Text = "Daňové plnenie"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BDateEditDatumVystavenia
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(244, 44)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(238, 22)
        Me.BLayoutControlItem9.Text = "Vystavené"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(84, 13)
        '
        'lciNeskladovaKarta
        '
        Me.lciNeskladovaKarta.Control = Me.BSearchLookUpEditKarta1
        Me.lciNeskladovaKarta.Location = New System.Drawing.Point(0, 66)
        Me.lciNeskladovaKarta.Name = "lciNeskladovaKarta"
        Me.lciNeskladovaKarta.Size = New System.Drawing.Size(482, 22)
        Me.lciNeskladovaKarta.Text = "Neskladová karta"
        Me.lciNeskladovaKarta.TextSize = New System.Drawing.Size(84, 13)
        '
        'FormVypocetZapozicek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(1017, 499)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormVypocetZapozicek"
        Me.Text = "Generovanie zápožičiek"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BSearchLookUpEditKarta1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyluceneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyluceneDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyluceneOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyluceneOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPovolitDuplicitu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqTypZber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditNaplnat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTriedeniePoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNeskladovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
