<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZiadanka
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZiadanka))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPocetHodin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditXnoPracPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.uPanelPrilohy = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.btnPoslatNaSchvalenie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.bLookUpTyp = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZiadatel = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.RtFpanelZiadost = New ObneDor.Fw.Win.RTFpanel()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.bLookUpMJ = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.bLookUpHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.bLookUpStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lcZiadatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZiadatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZiadatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 406)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(540, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPocetHodin)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditXnoPracPomer)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControlMain.Controls.Add(Me.uPanelPrilohy)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSuma)
        Me.BLayoutControlMain.Controls.Add(Me.btnPoslatNaSchvalenie)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoZiadatel)
        Me.BLayoutControlMain.Controls.Add(Me.RtFpanelZiadost)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpMJ)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpHS)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpStav)
        Me.BLayoutControlMain.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem55, Me.layMnozstvo, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(772, 261, 369, 502))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(540, 382)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPocetHodin
        '
        Me.BCalcEditPocetHodin.EnterIndex = 0
        Me.BCalcEditPocetHodin.EnterStop = False
        Me.BCalcEditPocetHodin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetHodin.Location = New System.Drawing.Point(349, 132)
        Me.BCalcEditPocetHodin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetHodin.Name = "BCalcEditPocetHodin"
        Me.BCalcEditPocetHodin.NemenitDisabledColor = False
        Me.BCalcEditPocetHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetHodin.NezobrazovatNulu = False
        Me.BCalcEditPocetHodin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetHodin.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditPocetHodin.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPocetHodin.TabIndex = 177
        Me.BCalcEditPocetHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditXnoPracPomer
        '
        Me.BSearchLookUpEditXnoPracPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPracPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPracPomer.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EnterIndex = 0
        Me.BSearchLookUpEditXnoPracPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPracPomer.EnterStop = False
        Me.BSearchLookUpEditXnoPracPomer.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPracPomer.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPracPomer.Location = New System.Drawing.Point(89, 36)
        Me.BSearchLookUpEditXnoPracPomer.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPracPomer.Name = "BSearchLookUpEditXnoPracPomer"
        Me.BSearchLookUpEditXnoPracPomer.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPracPomer.OknoZVonka = False
        Me.BSearchLookUpEditXnoPracPomer.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPracPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPracPomer.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPracPomer.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPracPomer.Size = New System.Drawing.Size(164, 20)
        Me.BSearchLookUpEditXnoPracPomer.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditXnoPracPomer.TabIndex = 176
        Me.BSearchLookUpEditXnoPracPomer.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoPracPomer.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoPracPomer.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(349, 108)
        Me.BDateEditDatumDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(179, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDo.TabIndex = 175
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(89, 108)
        Me.BDateEditDatumOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(179, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumOd.TabIndex = 174
        '
        'uPanelPrilohy
        '
        Me.uPanelPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelPrilohy.ChangeColumnsDict = Nothing
        Me.uPanelPrilohy.DataObjectType = Nothing
        Me.uPanelPrilohy.DataSource = Nothing
        Me.uPanelPrilohy.DataTypeCollection = Nothing
        Me.uPanelPrilohy.DC_Postfix = ""
        Me.uPanelPrilohy.ExportImport = False
        Me.uPanelPrilohy.filteringUIContext = Nothing
        Me.uPanelPrilohy.FormatColumnsDict = Nothing
        Me.uPanelPrilohy.GridID = Nothing
        Me.uPanelPrilohy.GridStatusBar = CType(0, Byte)
        Me.uPanelPrilohy.IsLinqDatasource = False
        Me.uPanelPrilohy.jePrezeraciMod = False
        Me.uPanelPrilohy.KontrolovatChybneSumare = False
        Me.uPanelPrilohy.LinqIFSource = Nothing
        Me.uPanelPrilohy.Location = New System.Drawing.Point(24, 204)
        Me.uPanelPrilohy.MaSumary = False
        Me.uPanelPrilohy.NahradnyTypPreTlacak = Nothing
        Me.uPanelPrilohy.Name = "uPanelPrilohy"
        Me.uPanelPrilohy.NazovPracovnehoPrvku = Nothing
        Me.uPanelPrilohy.NechcemNacitavatPohlady = False
        Me.uPanelPrilohy.NechcemSpravuFiltrov = False
        Me.uPanelPrilohy.NedavatMesiacDoTextu = False
        Me.uPanelPrilohy.NotSaveRestore = False
        Me.uPanelPrilohy.oAplikaciaData = Nothing
        Me.uPanelPrilohy.oAplikaciaWin = Nothing
        Me.uPanelPrilohy.ObdobiePanelu = Nothing
        Me.uPanelPrilohy.Oid = ""
        Me.uPanelPrilohy.oStlpceHelper = Nothing
        Me.uPanelPrilohy.ParentForm1 = Me
        Me.uPanelPrilohy.ParentPanel = Nothing
        Me.uPanelPrilohy.PivotForm = Nothing
        Me.uPanelPrilohy.PomObjectType = Nothing
        Me.uPanelPrilohy.PovolDragDropNaPaneli = False
        Me.uPanelPrilohy.PriamaTlac = False
        Me.uPanelPrilohy.QuickSearchEnabled = False
        Me.uPanelPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.uPanelPrilohy.RiadkovaEditacia = False
        Me.uPanelPrilohy.RokVisible = False
        Me.uPanelPrilohy.SchovavatTooBar = False
        Me.uPanelPrilohy.SchovavatZalozku = False
        Me.uPanelPrilohy.Size = New System.Drawing.Size(492, 128)
        Me.uPanelPrilohy.SpravcaRozlozeni = Nothing
        Me.uPanelPrilohy.StlpcePostFix = Nothing
        Me.uPanelPrilohy.StlpcePostFixPivot = Nothing
        Me.uPanelPrilohy.TabIndex = 173
        Me.uPanelPrilohy.Uow = Nothing
        Me.uPanelPrilohy.UseQuickSearch = True
        Me.uPanelPrilohy.ZakazKopia = False
        Me.uPanelPrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BCalcEditSuma
        '
        Me.BCalcEditSuma.EnterIndex = 0
        Me.BCalcEditSuma.EnterStop = False
        Me.BCalcEditSuma.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSuma.Location = New System.Drawing.Point(344, 36)
        Me.BCalcEditSuma.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSuma.Name = "BCalcEditSuma"
        Me.BCalcEditSuma.NemenitDisabledColor = False
        Me.BCalcEditSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma.NezobrazovatNulu = False
        Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSuma.Size = New System.Drawing.Size(184, 20)
        Me.BCalcEditSuma.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSuma.TabIndex = 172
        Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'btnPoslatNaSchvalenie
        '
        Me.btnPoslatNaSchvalenie.EnterIndex = 0
        Me.btnPoslatNaSchvalenie.EnterMoveNextControl = False
        Me.btnPoslatNaSchvalenie.EnterStop = False
        Me.btnPoslatNaSchvalenie.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.btnPoslatNaSchvalenie.Location = New System.Drawing.Point(12, 348)
        Me.btnPoslatNaSchvalenie.Name = "btnPoslatNaSchvalenie"
        Me.btnPoslatNaSchvalenie.PaintDisabledAsEnabled = False
        Me.btnPoslatNaSchvalenie.Size = New System.Drawing.Size(516, 22)
        Me.btnPoslatNaSchvalenie.StyleController = Me.BLayoutControlMain
        Me.btnPoslatNaSchvalenie.TabIndex = 171
        Me.btnPoslatNaSchvalenie.Text = resources.GetString("btnPoslatNaSchvalenie.Text")
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(344, 12)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(184, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 169
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        Me.BTextEditPredmet.Location = New System.Drawing.Point(89, 84)
        Me.BTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.Size = New System.Drawing.Size(439, 20)
        Me.BTextEditPredmet.StyleController = Me.BLayoutControlMain
        Me.BTextEditPredmet.TabIndex = 4
        '
        'bLookUpTyp
        '
        Me.bLookUpTyp.DajLenPrezeranie = False
        Me.bLookUpTyp.DetailMember = Nothing
        Me.bLookUpTyp.EditValueObject = Nothing
        Me.bLookUpTyp.EnterIndex = 10
        Me.bLookUpTyp.EnterMoveNextControl = True
        Me.bLookUpTyp.EnterStop = True
        Me.bLookUpTyp.Funkcie = Nothing
        Me.bLookUpTyp.HodnotaAutomatickyPamatat = False
        Me.bLookUpTyp.Location = New System.Drawing.Point(89, 60)
        Me.bLookUpTyp.Name = "bLookUpTyp"
        Me.bLookUpTyp.NoCriteriaAutoHodnota = False
        Me.bLookUpTyp.NoUpAndDown = True
        Me.bLookUpTyp.ParentObject = Nothing
        Me.bLookUpTyp.Properties.AllowMouseWheel = False
        Me.bLookUpTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpTyp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bLookUpTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpTyp.Properties.NullText = "-"
        Me.bLookUpTyp.Size = New System.Drawing.Size(164, 20)
        Me.bLookUpTyp.StyleController = Me.BLayoutControlMain
        Me.bLookUpTyp.TabIndex = 168
        Me.bLookUpTyp.VypniEditTlacitka = False
        Me.bLookUpTyp.VypniGridTlacitko = False
        Me.bLookUpTyp.VypniNovy = False
        Me.bLookUpTyp.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZiadatel
        '
        Me.BLookUpEditXnoZiadatel.DajLenPrezeranie = False
        Me.BLookUpEditXnoZiadatel.EditValueObject = Nothing
        Me.BLookUpEditXnoZiadatel.EnterIndex = 0
        Me.BLookUpEditXnoZiadatel.EnterMoveNextControl = True
        Me.BLookUpEditXnoZiadatel.EnterStop = False
        Me.BLookUpEditXnoZiadatel.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoZiadatel.Location = New System.Drawing.Point(89, 12)
        Me.BLookUpEditXnoZiadatel.Name = "BLookUpEditXnoZiadatel"
        Me.BLookUpEditXnoZiadatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZiadatel.NoUpAndDown = True
        Me.BLookUpEditXnoZiadatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZiadatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZiadatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZiadatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZiadatel.Properties.NullText = "-"
        Me.BLookUpEditXnoZiadatel.Size = New System.Drawing.Size(164, 20)
        Me.BLookUpEditXnoZiadatel.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoZiadatel.TabIndex = 70
        Me.BLookUpEditXnoZiadatel.VypniTriBodkyTlacitka = False
        '
        'RtFpanelZiadost
        '
        Me.RtFpanelZiadost.Location = New System.Drawing.Point(24, 204)
        Me.RtFpanelZiadost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RtFpanelZiadost.Name = "RtFpanelZiadost"
        Me.RtFpanelZiadost.ParentPanel = Nothing
        Me.RtFpanelZiadost.SablonaKluc = Nothing
        Me.RtFpanelZiadost.Size = New System.Drawing.Size(492, 128)
        Me.RtFpanelZiadost.TabIndex = 93
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(80, 84)
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(448, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.TabIndex = 172
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'bLookUpMJ
        '
        Me.bLookUpMJ.DajLenPrezeranie = False
        Me.bLookUpMJ.DetailMember = Nothing
        Me.bLookUpMJ.EditValueObject = Nothing
        Me.bLookUpMJ.EnterIndex = 10
        Me.bLookUpMJ.EnterMoveNextControl = True
        Me.bLookUpMJ.EnterStop = True
        Me.bLookUpMJ.Funkcie = Nothing
        Me.bLookUpMJ.HodnotaAutomatickyPamatat = False
        Me.bLookUpMJ.Location = New System.Drawing.Point(80, 84)
        Me.bLookUpMJ.Name = "bLookUpMJ"
        Me.bLookUpMJ.NoCriteriaAutoHodnota = False
        Me.bLookUpMJ.NoUpAndDown = True
        Me.bLookUpMJ.ParentObject = Nothing
        Me.bLookUpMJ.Properties.AllowMouseWheel = False
        Me.bLookUpMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bLookUpMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpMJ.Properties.NullText = "-"
        Me.bLookUpMJ.Size = New System.Drawing.Size(448, 20)
        Me.bLookUpMJ.StyleController = Me.BLayoutControlMain
        Me.bLookUpMJ.TabIndex = 168
        Me.bLookUpMJ.VypniEditTlacitka = False
        Me.bLookUpMJ.VypniGridTlacitko = False
        Me.bLookUpMJ.VypniNovy = False
        Me.bLookUpMJ.VypniTriBodkyTlacitka = False
        '
        'bLookUpHS
        '
        Me.bLookUpHS.DajLenPrezeranie = False
        Me.bLookUpHS.DetailMember = Nothing
        Me.bLookUpHS.EditValueObject = Nothing
        Me.bLookUpHS.EnterIndex = 10
        Me.bLookUpHS.EnterMoveNextControl = True
        Me.bLookUpHS.EnterStop = True
        Me.bLookUpHS.Funkcie = Nothing
        Me.bLookUpHS.HodnotaAutomatickyPamatat = False
        Me.bLookUpHS.Location = New System.Drawing.Point(80, 84)
        Me.bLookUpHS.Name = "bLookUpHS"
        Me.bLookUpHS.NoCriteriaAutoHodnota = False
        Me.bLookUpHS.NoUpAndDown = True
        Me.bLookUpHS.ParentObject = Nothing
        Me.bLookUpHS.Properties.AllowMouseWheel = False
        Me.bLookUpHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpHS.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bLookUpHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpHS.Properties.NullText = "-"
        Me.bLookUpHS.Size = New System.Drawing.Size(448, 20)
        Me.bLookUpHS.StyleController = Me.BLayoutControlMain
        Me.bLookUpHS.TabIndex = 168
        Me.bLookUpHS.VypniEditTlacitka = False
        Me.bLookUpHS.VypniGridTlacitko = False
        Me.bLookUpHS.VypniNovy = False
        Me.bLookUpHS.VypniTriBodkyTlacitka = False
        '
        'bLookUpStav
        '
        Me.bLookUpStav.DajLenPrezeranie = False
        Me.bLookUpStav.DetailMember = Nothing
        Me.bLookUpStav.EditValueObject = Nothing
        Me.bLookUpStav.EnterIndex = 10
        Me.bLookUpStav.EnterMoveNextControl = True
        Me.bLookUpStav.EnterStop = True
        Me.bLookUpStav.Funkcie = Nothing
        Me.bLookUpStav.HodnotaAutomatickyPamatat = False
        Me.bLookUpStav.Location = New System.Drawing.Point(80, 84)
        Me.bLookUpStav.Name = "bLookUpStav"
        Me.bLookUpStav.NoCriteriaAutoHodnota = False
        Me.bLookUpStav.NoUpAndDown = True
        Me.bLookUpStav.ParentObject = Nothing
        Me.bLookUpStav.Properties.AllowMouseWheel = False
        Me.bLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpStav.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpStav.Properties.NullText = "-"
        Me.bLookUpStav.Size = New System.Drawing.Size(448, 20)
        Me.bLookUpStav.StyleController = Me.BLayoutControlMain
        Me.bLookUpStav.TabIndex = 168
        Me.bLookUpStav.VypniEditTlacitka = False
        Me.bLookUpStav.VypniGridTlacitko = False
        Me.bLookUpStav.VypniNovy = False
        Me.bLookUpStav.VypniTriBodkyTlacitka = False
        '
        'ImageComboBoxEditPriorita
        '
        Me.ImageComboBoxEditPriorita.EditValue = ""
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        Me.ImageComboBoxEditPriorita.Location = New System.Drawing.Point(80, 84)
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageComboBoxEditPriorita.Properties.NullText = "-"
        Me.ImageComboBoxEditPriorita.Size = New System.Drawing.Size(448, 20)
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControlMain
        Me.ImageComboBoxEditPriorita.TabIndex = 88
        Me.ImageComboBoxEditPriorita.ToolTip = resources.GetString("ImageComboBoxEditPriorita.ToolTip")
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.ImageComboBoxEditPriorita
        Me.LayoutControlItem55.CustomizationFormText = "Priorita"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem55.Text = resources.GetString("LayoutControlItem55.Text")
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(50, 20)
        '
        'layMnozstvo
        '
        Me.layMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.layMnozstvo.CustomizationFormText = "Množstvo"
        Me.layMnozstvo.Location = New System.Drawing.Point(0, 72)
        Me.layMnozstvo.Name = "layMnozstvo"
        Me.layMnozstvo.Size = New System.Drawing.Size(520, 24)
        Me.layMnozstvo.Text = resources.GetString("layMnozstvo.Text")
        Me.layMnozstvo.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bLookUpMJ
        Me.LayoutControlItem1.CustomizationFormText = "MJ"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bLookUpHS
        Me.LayoutControlItem3.CustomizationFormText = "HS"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bLookUpStav
        Me.LayoutControlItem4.CustomizationFormText = "Stav"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNazov, Me.EmptySpaceItem1, Me.lcZiadatel, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.LayoutControlItem6, Me.laySuma, Me.BTabbedGroup1, Me.layDatumOd, Me.layDatumDo, Me.lcPracovnyPomer, Me.EmptySpaceItem3, Me.BLayoutControlItem4})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(540, 382)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditPredmet
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItemNazov.Text = resources.GetString("LayoutControlItemNazov.Text")
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcZiadatel
        '
        Me.lcZiadatel.Control = Me.BLookUpEditXnoZiadatel
        Me.lcZiadatel.CustomizationFormText = "Vykonal"
        Me.lcZiadatel.Location = New System.Drawing.Point(0, 0)
        Me.lcZiadatel.Name = "lcZiadatel"
        Me.lcZiadatel.Size = New System.Drawing.Size(245, 24)
        Me.lcZiadatel.Text = resources.GetString("lcZiadatel.Text")
        Me.lcZiadatel.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(245, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(255, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(265, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnPoslatNaSchvalenie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 336)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(520, 26)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bLookUpTyp
        Me.LayoutControlItem6.CustomizationFormText = "Schvaľovacia schéma"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'laySuma
        '
        Me.laySuma.Control = Me.BCalcEditSuma
        Me.laySuma.Location = New System.Drawing.Point(255, 24)
        Me.laySuma.Name = "laySuma"
        Me.laySuma.Size = New System.Drawing.Size(265, 48)
        Me.laySuma.Text = resources.GetString("laySuma.Text")
        Me.laySuma.TextSize = New System.Drawing.Size(72, 13)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 154)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(520, 182)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.Notepad
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(496, 132)
        Me.BLayoutControlGroup1.Text = resources.GetString("BLayoutControlGroup1.Text")
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.RtFpanelZiadost
        Me.LayoutControlItem16.CustomizationFormText = "Vrchný text"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(496, 132)
        Me.LayoutControlItem16.Text = resources.GetString("LayoutControlItem16.Text")
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem16.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(496, 132)
        Me.BLayoutControlGroup2.Text = resources.GetString("BLayoutControlGroup2.Text")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.uPanelPrilohy
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(496, 132)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.BDateEditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 96)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(260, 24)
        Me.layDatumOd.Text = resources.GetString("layDatumOd.Text")
        Me.layDatumOd.TextSize = New System.Drawing.Size(72, 13)
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.BDateEditDatumDo
        Me.layDatumDo.Location = New System.Drawing.Point(260, 96)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(260, 24)
        Me.layDatumDo.Text = resources.GetString("layDatumDo.Text")
        Me.layDatumDo.TextSize = New System.Drawing.Size(72, 13)
        '
        'lcPracovnyPomer
        '
        Me.lcPracovnyPomer.Control = Me.BSearchLookUpEditXnoPracPomer
        Me.lcPracovnyPomer.Location = New System.Drawing.Point(0, 24)
        Me.lcPracovnyPomer.Name = "lcPracovnyPomer"
        Me.lcPracovnyPomer.Size = New System.Drawing.Size(245, 24)
        Me.lcPracovnyPomer.Text = resources.GetString("lcPracovnyPomer.Text")
        Me.lcPracovnyPomer.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(260, 24)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPocetHodin
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(260, 120)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'EditZiadanka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 450)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditZiadanka"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZiadatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZiadatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPredmet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents bLookUpTyp As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZiadatel As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents lcZiadatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RtFpanelZiadost As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnPoslatNaSchvalenie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents laySuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLookUpMJ As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLookUpHS As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLookUpStav As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ImageComboBoxEditPriorita As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem55 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelPrilohy As uPanelGridFileEcoSun
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoPracPomer As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcPracovnyPomer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetHodin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
