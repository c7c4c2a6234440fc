Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDelenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDelenie))
        Dim RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Dim RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPlanRozdelHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditCisloRH = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridVysledky = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridDeleniePol()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditKarta = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPlanZostatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkutRozdelHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkutZostatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditRozmer = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTavba = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAtest = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPozicia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpZvitok = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpProdukcia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GrpStav = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPlanRozdelHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloRH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlanZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkutRozdelHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkutZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozmer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTavba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAtest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPozicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpZvitok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProdukcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 506)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(734, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlanRozdelHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloRH)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlanZostatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkutRozdelHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkutZostatok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmer)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTavba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAtest)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPozicia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHmotnost)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(843, 276, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(734, 482)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPlanRozdelHmotnost
        '
        Me.BCalcEditPlanRozdelHmotnost.EnterIndex = 0
        Me.BCalcEditPlanRozdelHmotnost.EnterStop = False
        Me.BCalcEditPlanRozdelHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanRozdelHmotnost.Location = New System.Drawing.Point(337, 144)
        Me.BCalcEditPlanRozdelHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlanRozdelHmotnost.Name = "BCalcEditPlanRozdelHmotnost"
        Me.BCalcEditPlanRozdelHmotnost.NemenitDisabledColor = False
        Me.BCalcEditPlanRozdelHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanRozdelHmotnost.NezobrazovatNulu = False
        Me.BCalcEditPlanRozdelHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanRozdelHmotnost.Properties.ReadOnly = True
        Me.BCalcEditPlanRozdelHmotnost.Size = New System.Drawing.Size(146, 20)
        Me.BCalcEditPlanRozdelHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlanRozdelHmotnost.TabIndex = 23
        Me.BCalcEditPlanRozdelHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditStav
        '
        Me.BImageComboBoxEditStav.EnterIndex = 0
        Me.BImageComboBoxEditStav.EnterStop = False
        Me.BImageComboBoxEditStav.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditStav.Location = New System.Drawing.Point(570, 127)
        Me.BImageComboBoxEditStav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditStav.Name = "BImageComboBoxEditStav"
        Me.BImageComboBoxEditStav.NoUpAndDown = True
        Me.BImageComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditStav.Size = New System.Drawing.Size(140, 20)
        Me.BImageComboBoxEditStav.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditStav.TabIndex = 22
        '
        'BTextEditCisloRH
        '
        Me.BTextEditCisloRH.EnterIndex = 0
        Me.BTextEditCisloRH.EnterStop = False
        Me.BTextEditCisloRH.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloRH.Location = New System.Drawing.Point(570, 151)
        Me.BTextEditCisloRH.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloRH.Name = "BTextEditCisloRH"
        Me.BTextEditCisloRH.NoUpAndDown = True
        Me.BTextEditCisloRH.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloRH.Size = New System.Drawing.Size(140, 20)
        Me.BTextEditCisloRH.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloRH.TabIndex = 10
        '
        'UPanelGridVysledky
        '
        Me.UPanelGridVysledky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledky.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledky.DataObjectType = Nothing
        Me.UPanelGridVysledky.DataSource = Nothing
        Me.UPanelGridVysledky.DataTypeCollection = Nothing
        Me.UPanelGridVysledky.DC_Postfix = ""
        Me.UPanelGridVysledky.ExportImport = False
        Me.UPanelGridVysledky.filteringUIContext = Nothing
        Me.UPanelGridVysledky.FormatColumnsDict = Nothing
        Me.UPanelGridVysledky.GridID = Nothing
        Me.UPanelGridVysledky.GridStatusBar = ObneDor.Fw.Win.GridStatusBarEnum.Nezobrazovat
        Me.UPanelGridVysledky.IsLinqDatasource = False
        Me.UPanelGridVysledky.jePrezeraciMod = False
        Me.UPanelGridVysledky.KontrolovatChybneSumare = False
        Me.UPanelGridVysledky.LinqIFSource = Nothing
        Me.UPanelGridVysledky.Location = New System.Drawing.Point(12, 283)
        Me.UPanelGridVysledky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridVysledky.MaSumary = False
        Me.UPanelGridVysledky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledky.Name = "UPanelGridVysledky"
        Me.UPanelGridVysledky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledky.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledky.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledky.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledky.NotSaveRestore = False
        Me.UPanelGridVysledky.oAplikaciaData = Nothing
        Me.UPanelGridVysledky.oAplikaciaWin = Nothing
        Me.UPanelGridVysledky.ObdobiePanelu = Nothing
        Me.UPanelGridVysledky.Oid = ""
        Me.UPanelGridVysledky.oStlpceHelper = Nothing
        Me.UPanelGridVysledky.ParentPanel = Nothing
        Me.UPanelGridVysledky.PivotForm = Nothing
        Me.UPanelGridVysledky.PomObjectType = Nothing
        Me.UPanelGridVysledky.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledky.PriamaTlac = False
        Me.UPanelGridVysledky.QuickSearchEnabled = False
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UPanelGridVysledky.RepositoryStlpecSkutocneMnozstvo = RepositoryItemCalcEdit1
        RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UPanelGridVysledky.RepositoryStlpecSkutocnyPocet = RepositoryItemCalcEdit2
        Me.UPanelGridVysledky.RiadkovaEditacia = False
        Me.UPanelGridVysledky.RokVisible = False
        Me.UPanelGridVysledky.SchovavatTooBar = False
        Me.UPanelGridVysledky.SchovavatZalozku = False
        Me.UPanelGridVysledky.Size = New System.Drawing.Size(710, 187)
        Me.UPanelGridVysledky.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledky.StlpcePostFix = Nothing
        Me.UPanelGridVysledky.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledky.TabIndex = 14
        Me.UPanelGridVysledky.Uow = Nothing
        Me.UPanelGridVysledky.UseQuickSearch = True
        Me.UPanelGridVysledky.ZakazKopia = False
        Me.UPanelGridVysledky.ZobrazitBarNadpis = True
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(71, 12)
        Me.BDateEditDatum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(159, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 8
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditKarta.Location = New System.Drawing.Point(71, 36)
        Me.BSearchLookUpEditKarta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        Me.BSearchLookUpEditKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView11
        Me.BSearchLookUpEditKarta.Size = New System.Drawing.Size(651, 20)
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.TabIndex = 21
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(71, 60)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(651, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 24
        '
        'GridView11
        '
        Me.GridView11.DetailHeight = 284
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(83, 127)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.ReadOnly = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 10
        '
        'BCalcEditPlanZostatok
        '
        Me.BCalcEditPlanZostatok.EnterIndex = 0
        Me.BCalcEditPlanZostatok.EnterStop = False
        Me.BCalcEditPlanZostatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanZostatok.Location = New System.Drawing.Point(337, 168)
        Me.BCalcEditPlanZostatok.Name = "BCalcEditPlanZostatok"
        Me.BCalcEditPlanZostatok.NemenitDisabledColor = False
        Me.BCalcEditPlanZostatok.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanZostatok.NezobrazovatNulu = False
        Me.BCalcEditPlanZostatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanZostatok.Properties.ReadOnly = True
        Me.BCalcEditPlanZostatok.Size = New System.Drawing.Size(146, 20)
        Me.BCalcEditPlanZostatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlanZostatok.TabIndex = 23
        Me.BCalcEditPlanZostatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkutRozdelHmotnost
        '
        Me.BCalcEditSkutRozdelHmotnost.EnterIndex = 0
        Me.BCalcEditSkutRozdelHmotnost.EnterStop = False
        Me.BCalcEditSkutRozdelHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkutRozdelHmotnost.Location = New System.Drawing.Point(337, 219)
        Me.BCalcEditSkutRozdelHmotnost.Name = "BCalcEditSkutRozdelHmotnost"
        Me.BCalcEditSkutRozdelHmotnost.NemenitDisabledColor = False
        Me.BCalcEditSkutRozdelHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutRozdelHmotnost.NezobrazovatNulu = False
        Me.BCalcEditSkutRozdelHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSkutRozdelHmotnost.Properties.ReadOnly = True
        Me.BCalcEditSkutRozdelHmotnost.Size = New System.Drawing.Size(146, 20)
        Me.BCalcEditSkutRozdelHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkutRozdelHmotnost.TabIndex = 23
        Me.BCalcEditSkutRozdelHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkutZostatok
        '
        Me.BCalcEditSkutZostatok.EnterIndex = 0
        Me.BCalcEditSkutZostatok.EnterStop = False
        Me.BCalcEditSkutZostatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkutZostatok.Location = New System.Drawing.Point(337, 243)
        Me.BCalcEditSkutZostatok.Name = "BCalcEditSkutZostatok"
        Me.BCalcEditSkutZostatok.NemenitDisabledColor = False
        Me.BCalcEditSkutZostatok.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutZostatok.NezobrazovatNulu = False
        Me.BCalcEditSkutZostatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSkutZostatok.Properties.ReadOnly = True
        Me.BCalcEditSkutZostatok.Size = New System.Drawing.Size(146, 20)
        Me.BCalcEditSkutZostatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkutZostatok.TabIndex = 23
        Me.BCalcEditSkutZostatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditRozmer
        '
        Me.BTextEditRozmer.EnterIndex = 0
        Me.BTextEditRozmer.EnterStop = False
        Me.BTextEditRozmer.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozmer.Location = New System.Drawing.Point(83, 151)
        Me.BTextEditRozmer.Name = "BTextEditRozmer"
        Me.BTextEditRozmer.NoUpAndDown = True
        Me.BTextEditRozmer.Properties.ReadOnly = True
        Me.BTextEditRozmer.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozmer.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditRozmer.StyleController = Me.BLayoutControl1
        Me.BTextEditRozmer.TabIndex = 10
        '
        'BTextEditTavba
        '
        Me.BTextEditTavba.EnterIndex = 0
        Me.BTextEditTavba.EnterStop = False
        Me.BTextEditTavba.HodnotaAutomatickyPamatat = False
        Me.BTextEditTavba.Location = New System.Drawing.Point(83, 175)
        Me.BTextEditTavba.Name = "BTextEditTavba"
        Me.BTextEditTavba.NoUpAndDown = True
        Me.BTextEditTavba.Properties.ReadOnly = True
        Me.BTextEditTavba.ReadOnlyKeepNormalColors = True
        Me.BTextEditTavba.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditTavba.StyleController = Me.BLayoutControl1
        Me.BTextEditTavba.TabIndex = 10
        '
        'BTextEditAtest
        '
        Me.BTextEditAtest.EnterIndex = 0
        Me.BTextEditAtest.EnterStop = False
        Me.BTextEditAtest.HodnotaAutomatickyPamatat = False
        Me.BTextEditAtest.Location = New System.Drawing.Point(83, 199)
        Me.BTextEditAtest.Name = "BTextEditAtest"
        Me.BTextEditAtest.NoUpAndDown = True
        Me.BTextEditAtest.Properties.ReadOnly = True
        Me.BTextEditAtest.ReadOnlyKeepNormalColors = True
        Me.BTextEditAtest.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditAtest.StyleController = Me.BLayoutControl1
        Me.BTextEditAtest.TabIndex = 10
        '
        'BTextEditPozicia
        '
        Me.BTextEditPozicia.EnterIndex = 0
        Me.BTextEditPozicia.EnterStop = False
        Me.BTextEditPozicia.HodnotaAutomatickyPamatat = False
        Me.BTextEditPozicia.Location = New System.Drawing.Point(83, 223)
        Me.BTextEditPozicia.Name = "BTextEditPozicia"
        Me.BTextEditPozicia.NoUpAndDown = True
        Me.BTextEditPozicia.Properties.ReadOnly = True
        Me.BTextEditPozicia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPozicia.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditPozicia.StyleController = Me.BLayoutControl1
        Me.BTextEditPozicia.TabIndex = 10
        '
        'BCalcEditHmotnost
        '
        Me.BCalcEditHmotnost.EnterIndex = 0
        Me.BCalcEditHmotnost.EnterStop = False
        Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHmotnost.Location = New System.Drawing.Point(83, 247)
        Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
        Me.BCalcEditHmotnost.NemenitDisabledColor = False
        Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditHmotnost.NezobrazovatNulu = False
        Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHmotnost.Properties.ReadOnly = True
        Me.BCalcEditHmotnost.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditHmotnost.TabIndex = 23
        Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.layKarta, Me.layPoznamka, Me.EmptySpaceItem2, Me.grpZvitok, Me.grpProdukcia, Me.GrpStav})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(734, 482)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(222, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVysledky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 271)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(714, 191)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(222, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(492, 24)
        '
        'layKarta
        '
        Me.layKarta.Control = Me.BSearchLookUpEditKarta
        Me.layKarta.CustomizationFormText = "Výrobok"
        Me.layKarta.Location = New System.Drawing.Point(0, 24)
        Me.layKarta.Name = "layKarta"
        Me.layKarta.Size = New System.Drawing.Size(714, 24)
        Me.layKarta.Text = "Karta"
        Me.layKarta.TextSize = New System.Drawing.Size(54, 13)
        '
        'layPoznamka
        '
        Me.layPoznamka.Control = Me.BTextEditPoznamka
        Me.layPoznamka.Location = New System.Drawing.Point(0, 48)
        Me.layPoznamka.Name = "layPoznamka"
        Me.layPoznamka.Size = New System.Drawing.Size(714, 24)
        Me.layPoznamka.Text = "Poznámka"
        Me.layPoznamka.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(714, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'grpZvitok
        '
        Me.grpZvitok.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13})
        Me.grpZvitok.Location = New System.Drawing.Point(0, 82)
        Me.grpZvitok.Name = "grpZvitok"
        Me.grpZvitok.Size = New System.Drawing.Size(254, 189)
        Me.grpZvitok.Text = "Zvitok"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditCislo
        Me.BLayoutControlItem5.CustomizationFormText = "Číslo RH"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem5.Text = "Číslo"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditRozmer
        Me.BLayoutControlItem9.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem9.Text = "Rozmer"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditTavba
        Me.BLayoutControlItem10.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem10.Text = "Tavba"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BTextEditAtest
        Me.BLayoutControlItem11.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem11.Text = "Atest"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BTextEditPozicia
        Me.BLayoutControlItem12.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem12.Text = "Pozícia"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditHmotnost
        Me.BLayoutControlItem13.CustomizationFormText = "Zostatok"
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem13.Text = "Hmotnosť"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(54, 13)
        '
        'grpProdukcia
        '
        Me.grpProdukcia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.grpProdukcia.Location = New System.Drawing.Point(254, 82)
        Me.grpProdukcia.Name = "grpProdukcia"
        Me.grpProdukcia.Size = New System.Drawing.Size(233, 189)
        Me.grpProdukcia.Text = "Produkcia"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPlanRozdelHmotnost
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(209, 24)
        Me.BLayoutControlItem4.Text = "Rozdel.hm."
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPlanZostatok
        Me.BLayoutControlItem6.CustomizationFormText = "Rozdel.hm."
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(209, 24)
        Me.BLayoutControlItem6.Text = "Zostatok"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(54, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(209, 17)
        Me.SimpleLabelItem1.Text = "Plán/Požiadavka"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(209, 17)
        Me.SimpleLabelItem2.Text = "Skutočnosť/odvážená"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(105, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(209, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditSkutRozdelHmotnost
        Me.BLayoutControlItem7.CustomizationFormText = "Rozdel.hm."
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(209, 24)
        Me.BLayoutControlItem7.Text = "Rozdel.hm."
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditSkutZostatok
        Me.BLayoutControlItem8.CustomizationFormText = "Zostatok"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(209, 28)
        Me.BLayoutControlItem8.Text = "Zostatok"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(54, 13)
        '
        'GrpStav
        '
        Me.GrpStav.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItem2})
        Me.GrpStav.Location = New System.Drawing.Point(487, 82)
        Me.GrpStav.Name = "GrpStav"
        Me.GrpStav.Size = New System.Drawing.Size(227, 189)
        Me.GrpStav.Text = "Stav"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditStav
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(203, 24)
        Me.BLayoutControlItem3.Text = "Stav"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(54, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditCisloRH
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(203, 120)
        Me.BLayoutControlItem2.Text = "Číslo RH"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'EditDelenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(734, 550)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditDelenie"
        Me.Text = "Delenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPlanRozdelHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloRH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlanZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkutRozdelHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkutZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozmer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTavba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAtest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPozicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpZvitok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProdukcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVysledky As uPanelGridDeleniePol
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloRH As Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditKarta As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layKarta As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamka As Fw.Win.bTextEdit
    Friend WithEvents layPoznamka As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStav As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPlanRozdelHmotnost As Fw.Win.bCalcEdit
    Friend WithEvents grpZvitok As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents grpProdukcia As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPlanZostatok As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSkutRozdelHmotnost As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkutZostatok As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents GrpStav As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditRozmer As Fw.Win.bTextEdit
    Friend WithEvents BTextEditTavba As Fw.Win.bTextEdit
    Friend WithEvents BTextEditAtest As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPozicia As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHmotnost As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
End Class
End Namespace
