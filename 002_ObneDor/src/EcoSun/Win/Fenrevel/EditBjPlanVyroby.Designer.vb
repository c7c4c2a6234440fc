Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBjPlanVyroby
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBjPlanVyroby))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqVyrobok = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqStroj = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridVysledky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridbjVysledkyVyroby()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridLookUpEditXnoOddelenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXnoBalenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridViewBalenie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemBalenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqForma = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStroj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOddelenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPlan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemForma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BSearchLookUpEditLinqResin = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditLeader = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditOperator = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqStroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoBalenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBalenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBalenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqForma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqResin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOperator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 269)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(446, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOperator)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLeader)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqResin)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqVyrobok)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqStroj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOddelenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoBalenie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqForma)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(268, 318, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(446, 245)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditLinqVyrobok
        '
        Me.BSearchLookUpEditLinqVyrobok.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVyrobok.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVyrobok.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVyrobok.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVyrobok.EnterIndex = 0
        Me.BSearchLookUpEditLinqVyrobok.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVyrobok.EnterStop = False
        Me.BSearchLookUpEditLinqVyrobok.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVyrobok.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVyrobok.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVyrobok.Location = New System.Drawing.Point(240, 36)
        Me.BSearchLookUpEditLinqVyrobok.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqVyrobok.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqVyrobok.Name = "BSearchLookUpEditLinqVyrobok"
        Me.BSearchLookUpEditLinqVyrobok.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVyrobok.OknoZVonka = False
        Me.BSearchLookUpEditLinqVyrobok.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVyrobok.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVyrobok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVyrobok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVyrobok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVyrobok.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqVyrobok.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVyrobok.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqVyrobok.Size = New System.Drawing.Size(194, 20)
        Me.BSearchLookUpEditLinqVyrobok.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqVyrobok.TabIndex = 21
        Me.BSearchLookUpEditLinqVyrobok.View = Nothing
        Me.BSearchLookUpEditLinqVyrobok.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVyrobok.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVyrobok.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 284
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqStroj
        '
        Me.BSearchLookUpEditLinqStroj.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqStroj.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqStroj.DetailMember = Nothing
        Me.BSearchLookUpEditLinqStroj.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqStroj.EnterIndex = 0
        Me.BSearchLookUpEditLinqStroj.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqStroj.EnterStop = False
        Me.BSearchLookUpEditLinqStroj.Funkcie = Nothing
        Me.BSearchLookUpEditLinqStroj.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqStroj.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqStroj.Location = New System.Drawing.Point(240, 84)
        Me.BSearchLookUpEditLinqStroj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqStroj.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqStroj.Name = "BSearchLookUpEditLinqStroj"
        Me.BSearchLookUpEditLinqStroj.NoUpAndDown = True
        Me.BSearchLookUpEditLinqStroj.OknoZVonka = False
        Me.BSearchLookUpEditLinqStroj.ParentObject = Nothing
        Me.BSearchLookUpEditLinqStroj.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqStroj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqStroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqStroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqStroj.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqStroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqStroj.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqStroj.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqStroj.Size = New System.Drawing.Size(194, 20)
        Me.BSearchLookUpEditLinqStroj.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqStroj.TabIndex = 18
        Me.BSearchLookUpEditLinqStroj.View = Nothing
        Me.BSearchLookUpEditLinqStroj.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqStroj.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqStroj.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.DetailHeight = 284
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPlan
        '
        Me.BCalcEditPlan.EnterIndex = 0
        Me.BCalcEditPlan.EnterStop = False
        Me.BCalcEditPlan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan.Location = New System.Drawing.Point(65, 36)
        Me.BCalcEditPlan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditPlan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan.Name = "BCalcEditPlan"
        Me.BCalcEditPlan.NemenitDisabledColor = False
        Me.BCalcEditPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan.NezobrazovatNulu = False
        Me.BCalcEditPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan.Size = New System.Drawing.Size(108, 20)
        Me.BCalcEditPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan.TabIndex = 16
        Me.BCalcEditPlan.ZobrazovatNulyZaDesCiarkou = False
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
        Me.UPanelGridVysledky.GridStatusBar = 0
        Me.UPanelGridVysledky.IsLinqDatasource = False
        Me.UPanelGridVysledky.jePrezeraciMod = False
        Me.UPanelGridVysledky.KontrolovatChybneSumare = False
        Me.UPanelGridVysledky.LinqIFSource = Nothing
        Me.UPanelGridVysledky.Location = New System.Drawing.Point(12, 132)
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
        Me.UPanelGridVysledky.RiadkovaEditacia = False
        Me.UPanelGridVysledky.RokVisible = False
        Me.UPanelGridVysledky.SchovavatTooBar = False
        Me.UPanelGridVysledky.SchovavatZalozku = False
        Me.UPanelGridVysledky.Size = New System.Drawing.Size(422, 101)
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
        Me.BDateEditDatum.Location = New System.Drawing.Point(65, 12)
        Me.BDateEditDatum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(108, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 8
        '
        'BGridLookUpEditXnoOddelenie
        '
        Me.BGridLookUpEditXnoOddelenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoOddelenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOddelenie.EnterIndex = 0
        Me.BGridLookUpEditXnoOddelenie.EnterStop = False
        Me.BGridLookUpEditXnoOddelenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoOddelenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOddelenie.Location = New System.Drawing.Point(240, 12)
        Me.BGridLookUpEditXnoOddelenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoOddelenie.Name = "BGridLookUpEditXnoOddelenie"
        Me.BGridLookUpEditXnoOddelenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOddelenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoOddelenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoOddelenie.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOddelenie.Size = New System.Drawing.Size(194, 20)
        Me.BGridLookUpEditXnoOddelenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOddelenie.TabIndex = 13
        Me.BGridLookUpEditXnoOddelenie.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOddelenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOddelenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXnoBalenie
        '
        Me.BGridLookUpEditXnoBalenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoBalenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoBalenie.EnterIndex = 0
        Me.BGridLookUpEditXnoBalenie.EnterStop = False
        Me.BGridLookUpEditXnoBalenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoBalenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoBalenie.Location = New System.Drawing.Point(240, 60)
        Me.BGridLookUpEditXnoBalenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoBalenie.Name = "BGridLookUpEditXnoBalenie"
        Me.BGridLookUpEditXnoBalenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoBalenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoBalenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoBalenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoBalenie.Properties.PopupView = Me.GridViewBalenie
        Me.BGridLookUpEditXnoBalenie.Size = New System.Drawing.Size(194, 20)
        Me.BGridLookUpEditXnoBalenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoBalenie.TabIndex = 22
        Me.BGridLookUpEditXnoBalenie.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoBalenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoBalenie.ZapniPictureButtons = False
        '
        'GridViewBalenie
        '
        Me.GridViewBalenie.DetailHeight = 284
        Me.GridViewBalenie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewBalenie.Name = "GridViewBalenie"
        Me.GridViewBalenie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBalenie.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemBalenie
        '
        Me.BLayoutControlItemBalenie.Control = Me.BGridLookUpEditXnoBalenie
        Me.BLayoutControlItemBalenie.Location = New System.Drawing.Point(175, 48)
        Me.BLayoutControlItemBalenie.Name = "BLayoutControlItemBalenie"
        Me.BLayoutControlItemBalenie.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemBalenie.Text = "Balenie"
        Me.BLayoutControlItemBalenie.TextSize = New System.Drawing.Size(48, 13)
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.DetailHeight = 284
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqForma
        '
        Me.BSearchLookUpEditLinqForma.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqForma.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqForma.DetailMember = Nothing
        Me.BSearchLookUpEditLinqForma.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqForma.EnterIndex = 0
        Me.BSearchLookUpEditLinqForma.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqForma.EnterStop = False
        Me.BSearchLookUpEditLinqForma.Funkcie = Nothing
        Me.BSearchLookUpEditLinqForma.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqForma.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqForma.Location = New System.Drawing.Point(65, 60)
        Me.BSearchLookUpEditLinqForma.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqForma.Name = "BSearchLookUpEditLinqForma"
        Me.BSearchLookUpEditLinqForma.NoUpAndDown = True
        Me.BSearchLookUpEditLinqForma.OknoZVonka = False
        Me.BSearchLookUpEditLinqForma.ParentObject = Nothing
        Me.BSearchLookUpEditLinqForma.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqForma.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqForma.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqForma.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqForma.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqForma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqForma.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqForma.Properties.PopupView = Me.BSearchLookUpEditLinq1View1
        Me.BSearchLookUpEditLinqForma.Size = New System.Drawing.Size(108, 20)
        Me.BSearchLookUpEditLinqForma.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqForma.TabIndex = 18
        Me.BSearchLookUpEditLinqForma.View = Nothing
        Me.BSearchLookUpEditLinqForma.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqForma.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqForma.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View1
        '
        Me.BSearchLookUpEditLinq1View1.DetailHeight = 284
        Me.BSearchLookUpEditLinq1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View1.Name = "BSearchLookUpEditLinq1View1"
        Me.BSearchLookUpEditLinq1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItem1, Me.BLayoutControlItemVyrobok, Me.BLayoutControlItemBalenie, Me.BLayoutControlItemStroj, Me.BLayoutControlItemOddelenie, Me.BLayoutControlItemPlan, Me.BLayoutControlItemForma, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(446, 245)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVysledky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(426, 105)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemVyrobok
        '
        Me.BLayoutControlItemVyrobok.Control = Me.BSearchLookUpEditLinqVyrobok
        Me.BLayoutControlItemVyrobok.Location = New System.Drawing.Point(175, 24)
        Me.BLayoutControlItemVyrobok.Name = "BLayoutControlItemVyrobok"
        Me.BLayoutControlItemVyrobok.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemVyrobok.Text = "Výrobok"
        Me.BLayoutControlItemVyrobok.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItemStroj
        '
        Me.BLayoutControlItemStroj.Control = Me.BSearchLookUpEditLinqStroj
        Me.BLayoutControlItemStroj.Location = New System.Drawing.Point(175, 72)
        Me.BLayoutControlItemStroj.Name = "BLayoutControlItemStroj"
        Me.BLayoutControlItemStroj.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemStroj.Text = "Stroj"
        Me.BLayoutControlItemStroj.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItemOddelenie
        '
        Me.BLayoutControlItemOddelenie.Control = Me.BGridLookUpEditXnoOddelenie
        Me.BLayoutControlItemOddelenie.CustomizationFormText = "Oddelenie"
        Me.BLayoutControlItemOddelenie.Location = New System.Drawing.Point(175, 0)
        Me.BLayoutControlItemOddelenie.Name = "BLayoutControlItemOddelenie"
        Me.BLayoutControlItemOddelenie.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemOddelenie.Text = "Oddelenie"
        Me.BLayoutControlItemOddelenie.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItemPlan
        '
        Me.BLayoutControlItemPlan.Control = Me.BCalcEditPlan
        Me.BLayoutControlItemPlan.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemPlan.Name = "BLayoutControlItemPlan"
        Me.BLayoutControlItemPlan.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItemPlan.Text = "Plán"
        Me.BLayoutControlItemPlan.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItemForma
        '
        Me.BLayoutControlItemForma.Control = Me.BSearchLookUpEditLinqForma
        Me.BLayoutControlItemForma.CustomizationFormText = "Forma"
        Me.BLayoutControlItemForma.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemForma.Name = "BLayoutControlItemForma"
        Me.BLayoutControlItemForma.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItemForma.Text = "Forma"
        Me.BLayoutControlItemForma.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(165, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSearchLookUpEditLinqResin
        '
        Me.BSearchLookUpEditLinqResin.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqResin.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqResin.DetailMember = Nothing
        Me.BSearchLookUpEditLinqResin.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqResin.EnterIndex = 0
        Me.BSearchLookUpEditLinqResin.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqResin.EnterStop = False
        Me.BSearchLookUpEditLinqResin.Funkcie = Nothing
        Me.BSearchLookUpEditLinqResin.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqResin.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqResin.Location = New System.Drawing.Point(65, 84)
        Me.BSearchLookUpEditLinqResin.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqResin.Name = "BSearchLookUpEditLinqResin"
        Me.BSearchLookUpEditLinqResin.NoUpAndDown = True
        Me.BSearchLookUpEditLinqResin.OknoZVonka = False
        Me.BSearchLookUpEditLinqResin.ParentObject = Nothing
        Me.BSearchLookUpEditLinqResin.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqResin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqResin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqResin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqResin.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqResin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqResin.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqResin.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqResin.Size = New System.Drawing.Size(108, 20)
        Me.BSearchLookUpEditLinqResin.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqResin.TabIndex = 22
        Me.BSearchLookUpEditLinqResin.View = Nothing
        Me.BSearchLookUpEditLinqResin.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqResin.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqResin.ZapniPictureButtons = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditLinqResin
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItem2.Text = "Resin"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BTextEditLeader
        '
        Me.BTextEditLeader.EnterIndex = 0
        Me.BTextEditLeader.EnterStop = False
        Me.BTextEditLeader.HodnotaAutomatickyPamatat = False
        Me.BTextEditLeader.Location = New System.Drawing.Point(240, 108)
        Me.BTextEditLeader.MenuManager = Me.BarManagerEdit
        Me.BTextEditLeader.Name = "BTextEditLeader"
        Me.BTextEditLeader.NoUpAndDown = True
        Me.BTextEditLeader.ReadOnlyKeepNormalColors = True
        Me.BTextEditLeader.Size = New System.Drawing.Size(194, 20)
        Me.BTextEditLeader.StyleController = Me.BLayoutControl1
        Me.BTextEditLeader.TabIndex = 23
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditLeader
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(175, 96)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItem3.Text = "Leader"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'BTextEditOperator
        '
        Me.BTextEditOperator.EnterIndex = 0
        Me.BTextEditOperator.EnterStop = False
        Me.BTextEditOperator.HodnotaAutomatickyPamatat = False
        Me.BTextEditOperator.Location = New System.Drawing.Point(65, 108)
        Me.BTextEditOperator.MenuManager = Me.BarManagerEdit
        Me.BTextEditOperator.Name = "BTextEditOperator"
        Me.BTextEditOperator.NoUpAndDown = True
        Me.BTextEditOperator.ReadOnlyKeepNormalColors = True
        Me.BTextEditOperator.Size = New System.Drawing.Size(108, 20)
        Me.BTextEditOperator.StyleController = Me.BLayoutControl1
        Me.BTextEditOperator.TabIndex = 24
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditOperator
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItem4.Text = "Operator"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        '
        'EditBjPlanVyroby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(446, 313)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditBjPlanVyroby"
        Me.Text = "Plán výroby"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqStroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoBalenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBalenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBalenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqForma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqResin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOperator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVysledky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridbjVysledkyVyroby
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPlan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPlan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqStroj As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemStroj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqVyrobok As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVyrobok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOddelenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoBalenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridViewBalenie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemBalenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOddelenie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqForma As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemForma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOperator As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditLeader As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditLinqResin As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
