Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBjVysledokVyroby
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBjVysledokVyroby))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCyklus = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGrid1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditPlan = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditKavita = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZle = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDobre = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditXnoVyrobca = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoZmena = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoDovodPrestoj = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditReject = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrestoj = New ObneDor.Fw.Win.bCalcEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKavita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemReject = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZmena = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDobre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOddelenie1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPrestoj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCyklus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKavita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoDovodPrestoj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditReject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrestoj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKavita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemReject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOddelenie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrestoj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 292)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(409, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCyklus)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlan)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKavita)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZle)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobre)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZmena)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoDovodPrestoj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditReject)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrestoj)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(268, 318, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(409, 268)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditCyklus
        '
        Me.BCalcEditCyklus.EnterIndex = 0
        Me.BCalcEditCyklus.EnterStop = False
        Me.BCalcEditCyklus.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCyklus.Location = New System.Drawing.Point(295, 110)
        Me.BCalcEditCyklus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCyklus.Name = "BCalcEditCyklus"
        Me.BCalcEditCyklus.NemenitDisabledColor = False
        Me.BCalcEditCyklus.NezobrazovatKalkulacku = True
        Me.BCalcEditCyklus.NezobrazovatNulu = False
        Me.BCalcEditCyklus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCyklus.Size = New System.Drawing.Size(77, 20)
        Me.BCalcEditCyklus.StyleController = Me.BLayoutControl1
        Me.BCalcEditCyklus.TabIndex = 23
        Me.BCalcEditCyklus.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1.ChangeColumnsDict = Nothing
        Me.UPanelGrid1.DataObjectType = Nothing
        Me.UPanelGrid1.DataSource = Nothing
        Me.UPanelGrid1.DataTypeCollection = Nothing
        Me.UPanelGrid1.DC_Postfix = ""
        Me.UPanelGrid1.ExportImport = False
        Me.UPanelGrid1.filteringUIContext = Nothing
        Me.UPanelGrid1.FormatColumnsDict = Nothing
        Me.UPanelGrid1.GridID = Nothing
        Me.UPanelGrid1.GridStatusBar = CType(0, Byte)
        Me.UPanelGrid1.IsLinqDatasource = False
        Me.UPanelGrid1.jePrezeraciMod = False
        Me.UPanelGrid1.KontrolovatChybneSumare = False
        Me.UPanelGrid1.LinqIFSource = Nothing
        Me.UPanelGrid1.Location = New System.Drawing.Point(12, 134)
        Me.UPanelGrid1.MaSumary = False
        Me.UPanelGrid1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NechcemSpravuFiltrov = False
        Me.UPanelGrid1.NedavatMesiacDoTextu = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.ObdobiePanelu = Nothing
        Me.UPanelGrid1.Oid = ""
        Me.UPanelGrid1.oStlpceHelper = Nothing
        Me.UPanelGrid1.ParentPanel = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.PomObjectType = Nothing
        Me.UPanelGrid1.PovolDragDropNaPaneli = False
        Me.UPanelGrid1.PriamaTlac = False
        Me.UPanelGrid1.QuickSearchEnabled = False
        Me.UPanelGrid1.RiadkovaEditacia = False
        Me.UPanelGrid1.RokVisible = False
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.Size = New System.Drawing.Size(385, 122)
        Me.UPanelGrid1.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1.StlpcePostFix = Nothing
        Me.UPanelGrid1.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1.TabIndex = 20
        Me.UPanelGrid1.Uow = Nothing
        Me.UPanelGrid1.UseQuickSearch = True
        Me.UPanelGrid1.ZakazKopia = False
        Me.UPanelGrid1.ZobrazitBarNadpis = True
        '
        'BTextEditPlan
        '
        Me.BTextEditPlan.EnterIndex = 0
        Me.BTextEditPlan.EnterStop = False
        Me.BTextEditPlan.HodnotaAutomatickyPamatat = False
        Me.BTextEditPlan.Location = New System.Drawing.Point(91, 12)
        Me.BTextEditPlan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditPlan.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlan.Name = "BTextEditPlan"
        Me.BTextEditPlan.NoUpAndDown = True
        Me.BTextEditPlan.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlan.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditPlan.StyleController = Me.BLayoutControl1
        Me.BTextEditPlan.TabIndex = 19
        '
        'BCalcEditKavita
        '
        Me.BCalcEditKavita.EnterIndex = 0
        Me.BCalcEditKavita.EnterStop = False
        Me.BCalcEditKavita.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKavita.Location = New System.Drawing.Point(295, 60)
        Me.BCalcEditKavita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditKavita.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKavita.Name = "BCalcEditKavita"
        Me.BCalcEditKavita.NemenitDisabledColor = False
        Me.BCalcEditKavita.NezobrazovatKalkulacku = True
        Me.BCalcEditKavita.NezobrazovatNulu = False
        Me.BCalcEditKavita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKavita.Size = New System.Drawing.Size(77, 20)
        Me.BCalcEditKavita.StyleController = Me.BLayoutControl1
        Me.BCalcEditKavita.TabIndex = 18
        Me.BCalcEditKavita.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZle
        '
        Me.BCalcEditZle.EnterIndex = 0
        Me.BCalcEditZle.EnterStop = False
        Me.BCalcEditZle.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZle.Location = New System.Drawing.Point(295, 36)
        Me.BCalcEditZle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZle.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZle.Name = "BCalcEditZle"
        Me.BCalcEditZle.NemenitDisabledColor = False
        Me.BCalcEditZle.NezobrazovatKalkulacku = True
        Me.BCalcEditZle.NezobrazovatNulu = False
        Me.BCalcEditZle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZle.Size = New System.Drawing.Size(77, 20)
        Me.BCalcEditZle.StyleController = Me.BLayoutControl1
        Me.BCalcEditZle.TabIndex = 17
        Me.BCalcEditZle.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDobre
        '
        Me.BCalcEditDobre.EnterIndex = 0
        Me.BCalcEditDobre.EnterStop = False
        Me.BCalcEditDobre.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDobre.Location = New System.Drawing.Point(295, 12)
        Me.BCalcEditDobre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditDobre.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobre.Name = "BCalcEditDobre"
        Me.BCalcEditDobre.NemenitDisabledColor = False
        Me.BCalcEditDobre.NezobrazovatKalkulacku = True
        Me.BCalcEditDobre.NezobrazovatNulu = False
        Me.BCalcEditDobre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDobre.Size = New System.Drawing.Size(77, 20)
        Me.BCalcEditDobre.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobre.TabIndex = 16
        Me.BCalcEditDobre.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditXnoVyrobca
        '
        Me.BSearchLookUpEditXnoVyrobca.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVyrobca.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVyrobca.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVyrobca.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVyrobca.EnterIndex = 0
        Me.BSearchLookUpEditXnoVyrobca.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVyrobca.EnterStop = False
        Me.BSearchLookUpEditXnoVyrobca.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVyrobca.Location = New System.Drawing.Point(91, 36)
        Me.BSearchLookUpEditXnoVyrobca.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditXnoVyrobca.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVyrobca.Name = "BSearchLookUpEditXnoVyrobca"
        Me.BSearchLookUpEditXnoVyrobca.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVyrobca.OknoZVonka = False
        Me.BSearchLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVyrobca.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVyrobca.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVyrobca.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVyrobca.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoVyrobca.Size = New System.Drawing.Size(111, 20)
        Me.BSearchLookUpEditXnoVyrobca.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVyrobca.TabIndex = 15
        Me.BSearchLookUpEditXnoVyrobca.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVyrobca.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVyrobca.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.DetailHeight = 284
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoZmena
        '
        Me.BGridLookUpEditXnoZmena.DetailMember = Nothing
        Me.BGridLookUpEditXnoZmena.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZmena.EnterIndex = 0
        Me.BGridLookUpEditXnoZmena.EnterStop = False
        Me.BGridLookUpEditXnoZmena.Funkcie = Nothing
        Me.BGridLookUpEditXnoZmena.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZmena.Location = New System.Drawing.Point(91, 60)
        Me.BGridLookUpEditXnoZmena.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoZmena.Name = "BGridLookUpEditXnoZmena"
        Me.BGridLookUpEditXnoZmena.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZmena.NoUpAndDown = False
        Me.BGridLookUpEditXnoZmena.ParentObject = Nothing
        Me.BGridLookUpEditXnoZmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoZmena.Properties.PopupView = Me.BGridLookUpEditXno1View1
        Me.BGridLookUpEditXnoZmena.Size = New System.Drawing.Size(111, 20)
        Me.BGridLookUpEditXnoZmena.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZmena.TabIndex = 13
        Me.BGridLookUpEditXnoZmena.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoZmena.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZmena.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View1
        '
        Me.BGridLookUpEditXno1View1.DetailHeight = 284
        Me.BGridLookUpEditXno1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View1.Name = "BGridLookUpEditXno1View1"
        Me.BGridLookUpEditXno1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoDovodPrestoj
        '
        Me.BGridLookUpEditXnoDovodPrestoj.DetailMember = Nothing
        Me.BGridLookUpEditXnoDovodPrestoj.EditValueObject = Nothing
        Me.BGridLookUpEditXnoDovodPrestoj.EnterIndex = 0
        Me.BGridLookUpEditXnoDovodPrestoj.EnterStop = False
        Me.BGridLookUpEditXnoDovodPrestoj.Funkcie = Nothing
        Me.BGridLookUpEditXnoDovodPrestoj.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoDovodPrestoj.Location = New System.Drawing.Point(91, 108)
        Me.BGridLookUpEditXnoDovodPrestoj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoDovodPrestoj.Name = "BGridLookUpEditXnoDovodPrestoj"
        Me.BGridLookUpEditXnoDovodPrestoj.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoDovodPrestoj.NoUpAndDown = False
        Me.BGridLookUpEditXnoDovodPrestoj.ParentObject = Nothing
        Me.BGridLookUpEditXnoDovodPrestoj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoDovodPrestoj.Properties.PopupView = Me.BGridLookUpEditXno1View2
        Me.BGridLookUpEditXnoDovodPrestoj.Size = New System.Drawing.Size(111, 20)
        Me.BGridLookUpEditXnoDovodPrestoj.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoDovodPrestoj.TabIndex = 13
        Me.BGridLookUpEditXnoDovodPrestoj.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoDovodPrestoj.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoDovodPrestoj.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View2
        '
        Me.BGridLookUpEditXno1View2.DetailHeight = 284
        Me.BGridLookUpEditXno1View2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View2.Name = "BGridLookUpEditXno1View2"
        Me.BGridLookUpEditXno1View2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View2.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditReject
        '
        Me.BCalcEditReject.EnterIndex = 0
        Me.BCalcEditReject.EnterStop = False
        Me.BCalcEditReject.HodnotaAutomatickyPamatat = False
        Me.BCalcEditReject.Location = New System.Drawing.Point(295, 84)
        Me.BCalcEditReject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditReject.Name = "BCalcEditReject"
        Me.BCalcEditReject.NemenitDisabledColor = False
        Me.BCalcEditReject.NezobrazovatKalkulacku = True
        Me.BCalcEditReject.NezobrazovatNulu = False
        Me.BCalcEditReject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditReject.Size = New System.Drawing.Size(76, 20)
        Me.BCalcEditReject.StyleController = Me.BLayoutControl1
        Me.BCalcEditReject.TabIndex = 17
        Me.BCalcEditReject.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrestoj
        '
        Me.BCalcEditPrestoj.EnterIndex = 0
        Me.BCalcEditPrestoj.EnterStop = False
        Me.BCalcEditPrestoj.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrestoj.Location = New System.Drawing.Point(91, 84)
        Me.BCalcEditPrestoj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditPrestoj.Name = "BCalcEditPrestoj"
        Me.BCalcEditPrestoj.NemenitDisabledColor = False
        Me.BCalcEditPrestoj.NezobrazovatKalkulacku = True
        Me.BCalcEditPrestoj.NezobrazovatNulu = False
        Me.BCalcEditPrestoj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrestoj.Size = New System.Drawing.Size(111, 20)
        Me.BCalcEditPrestoj.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrestoj.TabIndex = 17
        Me.BCalcEditPrestoj.ZobrazovatNulyZaDesCiarkou = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Options.UseImage = True
        Me.SimpleButton1.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.add_16x16
        Me.SimpleButton1.Location = New System.Drawing.Point(375, 84)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(22, 22)
        Me.SimpleButton1.StyleController = Me.BLayoutControl1
        Me.SimpleButton1.TabIndex = 22
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItemVyrobca, Me.BLayoutControlItem1, Me.BLayoutControlItemKavita, Me.BLayoutControlItemReject, Me.BLayoutControlItemZmena, Me.LayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItemDobre, Me.BLayoutControlItemOddelenie1, Me.BLayoutControlItemPrestoj, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.BEmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(409, 268)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPlan
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(194, 24)
        Me.BLayoutControlItem2.Text = "Plán"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGrid1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 122)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(389, 126)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BSearchLookUpEditXnoVyrobca
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(194, 24)
        Me.BLayoutControlItemVyrobca.Text = "Výrobca "
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditZle
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(204, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItem1.Text = "Zlé kusy"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemKavita
        '
        Me.BLayoutControlItemKavita.Control = Me.BCalcEditKavita
        Me.BLayoutControlItemKavita.Location = New System.Drawing.Point(204, 48)
        Me.BLayoutControlItemKavita.Name = "BLayoutControlItemKavita"
        Me.BLayoutControlItemKavita.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItemKavita.Text = "Kavita"
        Me.BLayoutControlItemKavita.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemReject
        '
        Me.BLayoutControlItemReject.Control = Me.BCalcEditReject
        Me.BLayoutControlItemReject.CustomizationFormText = "Zlé kusy"
        Me.BLayoutControlItemReject.Location = New System.Drawing.Point(204, 72)
        Me.BLayoutControlItemReject.Name = "BLayoutControlItemReject"
        Me.BLayoutControlItemReject.Size = New System.Drawing.Size(159, 26)
        Me.BLayoutControlItemReject.Text = "Reject"
        Me.BLayoutControlItemReject.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemZmena
        '
        Me.BLayoutControlItemZmena.Control = Me.BGridLookUpEditXnoZmena
        Me.BLayoutControlItemZmena.CustomizationFormText = "Stroj"
        Me.BLayoutControlItemZmena.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemZmena.Name = "BLayoutControlItemZmena"
        Me.BLayoutControlItemZmena.Size = New System.Drawing.Size(194, 24)
        Me.BLayoutControlItemZmena.Text = "Smena"
        Me.BLayoutControlItemZmena.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButton1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(363, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(364, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(25, 72)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDobre
        '
        Me.BLayoutControlItemDobre.Control = Me.BCalcEditDobre
        Me.BLayoutControlItemDobre.Location = New System.Drawing.Point(204, 0)
        Me.BLayoutControlItemDobre.Name = "BLayoutControlItemDobre"
        Me.BLayoutControlItemDobre.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItemDobre.Text = "Dobré kusy"
        Me.BLayoutControlItemDobre.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemOddelenie1
        '
        Me.BLayoutControlItemOddelenie1.Control = Me.BGridLookUpEditXnoDovodPrestoj
        Me.BLayoutControlItemOddelenie1.CustomizationFormText = "Oddelenie"
        Me.BLayoutControlItemOddelenie1.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemOddelenie1.Name = "BLayoutControlItemOddelenie1"
        Me.BLayoutControlItemOddelenie1.Size = New System.Drawing.Size(194, 26)
        Me.BLayoutControlItemOddelenie1.Text = "Dôvod prestoja"
        Me.BLayoutControlItemOddelenie1.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemPrestoj
        '
        Me.BLayoutControlItemPrestoj.Control = Me.BCalcEditPrestoj
        Me.BLayoutControlItemPrestoj.CustomizationFormText = "Zlé kusy"
        Me.BLayoutControlItemPrestoj.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPrestoj.Name = "BLayoutControlItemPrestoj"
        Me.BLayoutControlItemPrestoj.Size = New System.Drawing.Size(194, 24)
        Me.BLayoutControlItemPrestoj.Text = "Prestoj (min)"
        Me.BLayoutControlItemPrestoj.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditCyklus
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(204, 98)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItem4.Text = "Cyklus"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(194, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 122)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(364, 98)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(25, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditBjVysledokVyroby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(409, 336)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditBjVysledokVyroby"
        Me.Text = "Výsledky výroby"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCyklus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKavita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoDovodPrestoj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditReject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrestoj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKavita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemReject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOddelenie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrestoj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoDovodPrestoj As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOddelenie1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoVyrobca As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoZmena As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemZmena As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZle As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDobre As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemDobre As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditReject As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemReject As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditKavita As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemKavita As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPlan As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrestoj As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPrestoj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGrid1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditCyklus As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
