<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEswGeneratorUP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditEswGeneratorUP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridEswModuly1 = New ObneDor.EcoSun.Win.uPanelGridEswModuly()
        Me.UPanelGridFA = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditKvartal = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditSplatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditSumaUP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditVystavenieFA = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemGenerujFA = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKvartal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVystavenieFA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVystavenieFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemGenerujFA})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerujFA)})
        Me.BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEswModuly1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKvartal)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditSplatnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaUP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVystavenieFA)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(510, 541, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridEswModuly1
        '
        Me.UPanelGridEswModuly1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEswModuly1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEswModuly1.ChangeColumnsDict = Nothing
        Me.UPanelGridEswModuly1.DataObjectType = Nothing
        Me.UPanelGridEswModuly1.DataSource = Nothing
        Me.UPanelGridEswModuly1.DataTypeCollection = Nothing
        Me.UPanelGridEswModuly1.DC_Postfix = ""
        Me.UPanelGridEswModuly1.filteringUIContext = Nothing
        Me.UPanelGridEswModuly1.FormatColumnsDict = Nothing
        Me.UPanelGridEswModuly1.GridID = Nothing
        Me.UPanelGridEswModuly1.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridEswModuly1.IsLinqDatasource = False
        Me.UPanelGridEswModuly1.jePrezeraciMod = False
        Me.UPanelGridEswModuly1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEswModuly1, "UPanelGridEswModuly1")
        Me.UPanelGridEswModuly1.MaSumary = False
        Me.UPanelGridEswModuly1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEswModuly1.Name = "UPanelGridEswModuly1"
        Me.UPanelGridEswModuly1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEswModuly1.NechcemNacitavatPohlady = False
        Me.UPanelGridEswModuly1.NechcemSpravuFiltrov = False
        Me.UPanelGridEswModuly1.NedavatMesiacDoTextu = False
        Me.UPanelGridEswModuly1.NotSaveRestore = False
        Me.UPanelGridEswModuly1.oAplikaciaData = Nothing
        Me.UPanelGridEswModuly1.oAplikaciaWin = Nothing
        Me.UPanelGridEswModuly1.ObdobiePanelu = Nothing
        Me.UPanelGridEswModuly1.Oid = ""
        Me.UPanelGridEswModuly1.ParentPanel = Nothing
        Me.UPanelGridEswModuly1.PivotForm = Nothing
        Me.UPanelGridEswModuly1.PomObjectType = Nothing
        Me.UPanelGridEswModuly1.PovolDragDropNaPaneli = False
        Me.UPanelGridEswModuly1.PriamaTlac = False
        Me.UPanelGridEswModuly1.QuickSearchEnabled = False
        Me.UPanelGridEswModuly1.RiadkovaEditacia = False
        Me.UPanelGridEswModuly1.RokVisible = False
        Me.UPanelGridEswModuly1.SchovavatTooBar = False
        Me.UPanelGridEswModuly1.SchovavatZalozku = False
        Me.UPanelGridEswModuly1.SpravcaRozlozeni = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFix = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFixPivot = Nothing
        Me.UPanelGridEswModuly1.Uow = Nothing
        Me.UPanelGridEswModuly1.UseQuickSearch = True
        Me.UPanelGridEswModuly1.ZakazKopia = False
        Me.UPanelGridEswModuly1.ZobrazitBarNadpis = True
        '
        'UPanelGridFA
        '
        Me.UPanelGridFA.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFA.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFA.ChangeColumnsDict = Nothing
        Me.UPanelGridFA.DataObjectType = Nothing
        Me.UPanelGridFA.DataSource = Nothing
        Me.UPanelGridFA.DataTypeCollection = Nothing
        Me.UPanelGridFA.DC_Postfix = ""
        Me.UPanelGridFA.filteringUIContext = Nothing
        Me.UPanelGridFA.FormatColumnsDict = Nothing
        Me.UPanelGridFA.GridID = Nothing
        Me.UPanelGridFA.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridFA.IsLinqDatasource = False
        Me.UPanelGridFA.jePrezeraciMod = False
        Me.UPanelGridFA.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFA, "UPanelGridFA")
        Me.UPanelGridFA.MaSumary = False
        Me.UPanelGridFA.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFA.Name = "UPanelGridFA"
        Me.UPanelGridFA.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFA.NechcemNacitavatPohlady = False
        Me.UPanelGridFA.NechcemSpravuFiltrov = False
        Me.UPanelGridFA.NedavatMesiacDoTextu = False
        Me.UPanelGridFA.NotSaveRestore = False
        Me.UPanelGridFA.oAplikaciaData = Nothing
        Me.UPanelGridFA.oAplikaciaWin = Nothing
        Me.UPanelGridFA.ObdobiePanelu = Nothing
        Me.UPanelGridFA.Oid = ""
        Me.UPanelGridFA.ParentPanel = Nothing
        Me.UPanelGridFA.PivotForm = Nothing
        Me.UPanelGridFA.PomObjectType = Nothing
        Me.UPanelGridFA.PovolDragDropNaPaneli = False
        Me.UPanelGridFA.PriamaTlac = False
        Me.UPanelGridFA.QuickSearchEnabled = False
        Me.UPanelGridFA.RiadkovaEditacia = False
        Me.UPanelGridFA.RokVisible = False
        Me.UPanelGridFA.SchovavatTooBar = False
        Me.UPanelGridFA.SchovavatZalozku = False
        Me.UPanelGridFA.SpravcaRozlozeni = Nothing
        Me.UPanelGridFA.StlpcePostFix = Nothing
        Me.UPanelGridFA.StlpcePostFixPivot = Nothing
        Me.UPanelGridFA.Uow = Nothing
        Me.UPanelGridFA.UseQuickSearch = True
        Me.UPanelGridFA.ZakazKopia = False
        Me.UPanelGridFA.ZobrazitBarNadpis = True
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypDokladu, "BLookUpEditTypDokladu")
        Me.BLookUpEditTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditKvartal
        '
        Me.BImageComboBoxEditKvartal.EnterIndex = 0
        Me.BImageComboBoxEditKvartal.EnterStop = False
        Me.BImageComboBoxEditKvartal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKvartal, "BImageComboBoxEditKvartal")
        Me.BImageComboBoxEditKvartal.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditKvartal.Name = "BImageComboBoxEditKvartal"
        Me.BImageComboBoxEditKvartal.NoUpAndDown = True
        Me.BImageComboBoxEditKvartal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKvartal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKvartal.StyleController = Me.BLayoutControl1
        '
        'BDateEditSplatnost
        '
        resources.ApplyResources(Me.BDateEditSplatnost, "BDateEditSplatnost")
        Me.BDateEditSplatnost.EnterIndex = 0
        Me.BDateEditSplatnost.EnterStop = False
        Me.BDateEditSplatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditSplatnost.MenuManager = Me.BarManagerEdit
        Me.BDateEditSplatnost.Name = "BDateEditSplatnost"
        Me.BDateEditSplatnost.NoUpAndDown = True
        Me.BDateEditSplatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSplatnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSplatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSplatnost.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSplatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditSplatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditSplatnost.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSumaUP
        '
        resources.ApplyResources(Me.BCalcEditSumaUP, "BCalcEditSumaUP")
        Me.BCalcEditSumaUP.EnterIndex = 0
        Me.BCalcEditSumaUP.EnterStop = False
        Me.BCalcEditSumaUP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaUP.Name = "BCalcEditSumaUP"
        Me.BCalcEditSumaUP.NemenitDisabledColor = False
        Me.BCalcEditSumaUP.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaUP.NezobrazovatNulu = False
        Me.BCalcEditSumaUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaUP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSumaUP.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaUP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditVystavenieFA
        '
        resources.ApplyResources(Me.BDateEditVystavenieFA, "BDateEditVystavenieFA")
        Me.BDateEditVystavenieFA.EnterIndex = 0
        Me.BDateEditVystavenieFA.EnterStop = False
        Me.BDateEditVystavenieFA.HodnotaAutomatickyPamatat = False
        Me.BDateEditVystavenieFA.Name = "BDateEditVystavenieFA"
        Me.BDateEditVystavenieFA.NoUpAndDown = True
        Me.BDateEditVystavenieFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVystavenieFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVystavenieFA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVystavenieFA.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVystavenieFA.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVystavenieFA.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVystavenieFA.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem1, Me.BLayoutControlItem17, Me.BLayoutControlItem14, Me.LayoutControlItem5, Me.EmptySpaceItem7, Me.BLayoutControlItem1, Me.EmptySpaceItem8, Me.BLayoutControlItem2, Me.EmptySpaceItem9, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(595, 398)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditSumaUP
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(177, 68)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(398, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(575, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(575, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(575, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(470, 34)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(105, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BImageComboBoxEditKvartal
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(121, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BDateEditVystavenieFA
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(130, 34)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(166, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(131, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(444, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(121, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditSplatnost
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(306, 34)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(164, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(296, 34)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(120, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(120, 34)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 102)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.SelectedTabPageIndex = 0
        Me.BTabbedGroup1.Size = New System.Drawing.Size(575, 276)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(551, 230)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridFA
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(551, 230)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(551, 230)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridEswModuly1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(551, 230)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BarButtonItemGenerujFA
        '
        resources.ApplyResources(Me.BarButtonItemGenerujFA, "BarButtonItemGenerujFA")
        Me.BarButtonItemGenerujFA.Id = 19
        Me.BarButtonItemGenerujFA.Name = "BarButtonItemGenerujFA"
        '
        'EditEswGeneratorUP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditEswGeneratorUP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKvartal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVystavenieFA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVystavenieFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BCalcEditSumaUP As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditSplatnost As Fw.Win.bDateEdit
    Friend WithEvents BDateEditVystavenieFA As Fw.Win.bDateEdit
    Friend WithEvents BImageComboBoxEditKvartal As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelGridEswModuly1 As uPanelGridEswModuly
    Friend WithEvents UPanelGridFA As Fw.Win.uPanelGrid
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemGenerujFA As DevExpress.XtraBars.BarButtonItem
End Class
