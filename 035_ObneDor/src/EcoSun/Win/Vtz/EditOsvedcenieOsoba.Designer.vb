Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOsvedcenieOsoba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsvedcenieOsoba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNezahrnatDoPlanuSkol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoOsoba = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelSkupinaOpravneniaOsoba = New ObneDor.EcoSun.Win.Vtz.uPanelGridSkupinaOpravneniaOsoba()
        Me.UPanelDruhSkoleniaOsoba = New ObneDor.EcoSun.Win.uPanelGridDruhSkoleniaOsoba()
        Me.BLookUpEditXnoOpakovaneSkolenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemOpakovaneSkolenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCPanelGridDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPanelGridSkupiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezahrnatDoPlanuSkol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemOpakovaneSkolenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPanelGridDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPanelGridSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezahrnatDoPlanuSkol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOsoba)
        Me.BLayoutControl1.Controls.Add(Me.UPanelSkupinaOpravneniaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.UPanelDruhSkoleniaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOpakovaneSkolenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1197, 198, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezahrnatDoPlanuSkol
        '
        Me.BCheckEditNezahrnatDoPlanuSkol.EnterIndex = 0
        Me.BCheckEditNezahrnatDoPlanuSkol.EnterMoveNextControl = True
        Me.BCheckEditNezahrnatDoPlanuSkol.EnterStop = False
        Me.BCheckEditNezahrnatDoPlanuSkol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezahrnatDoPlanuSkol, "BCheckEditNezahrnatDoPlanuSkol")
        Me.BCheckEditNezahrnatDoPlanuSkol.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezahrnatDoPlanuSkol.Name = "BCheckEditNezahrnatDoPlanuSkol"
        Me.BCheckEditNezahrnatDoPlanuSkol.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNezahrnatDoPlanuSkol.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNezahrnatDoPlanuSkol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNezahrnatDoPlanuSkol.Properties.Caption = resources.GetString("BCheckEditNezahrnatDoPlanuSkol.Properties.Caption")
        Me.BCheckEditNezahrnatDoPlanuSkol.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoOsoba
        '
        Me.BLookUpEditXnoOsoba.DajLenPrezeranie = False
        Me.BLookUpEditXnoOsoba.DetailMember = Nothing
        Me.BLookUpEditXnoOsoba.EditValueObject = Nothing
        Me.BLookUpEditXnoOsoba.EnterIndex = 0
        Me.BLookUpEditXnoOsoba.EnterMoveNextControl = True
        Me.BLookUpEditXnoOsoba.EnterStop = False
        Me.BLookUpEditXnoOsoba.Funkcie = Nothing
        Me.BLookUpEditXnoOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOsoba, "BLookUpEditXnoOsoba")
        Me.BLookUpEditXnoOsoba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOsoba.Name = "BLookUpEditXnoOsoba"
        Me.BLookUpEditXnoOsoba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOsoba.NoUpAndDown = True
        Me.BLookUpEditXnoOsoba.ParentObject = Nothing
        Me.BLookUpEditXnoOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoOsoba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOsoba.Properties.NullText = resources.GetString("BLookUpEditXnoOsoba.Properties.NullText")
        Me.BLookUpEditXnoOsoba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOsoba.VypniEditTlacitka = True
        Me.BLookUpEditXnoOsoba.VypniGridTlacitko = False
        Me.BLookUpEditXnoOsoba.VypniNovy = False
        Me.BLookUpEditXnoOsoba.VypniTriBodkyTlacitka = False
        '
        'UPanelSkupinaOpravneniaOsoba
        '
        Me.UPanelSkupinaOpravneniaOsoba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelSkupinaOpravneniaOsoba.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelSkupinaOpravneniaOsoba.ChangeColumnsDict = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.DataObjectType = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.DataSource = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.DataTypeCollection = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.DC_Postfix = ""
        Me.UPanelSkupinaOpravneniaOsoba.filteringUIContext = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.FormatColumnsDict = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.GridID = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.GridStatusBar = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.IsLinqDatasource = False
        Me.UPanelSkupinaOpravneniaOsoba.jePrezeraciMod = False
        Me.UPanelSkupinaOpravneniaOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelSkupinaOpravneniaOsoba, "UPanelSkupinaOpravneniaOsoba")
        Me.UPanelSkupinaOpravneniaOsoba.MaSumary = False
        Me.UPanelSkupinaOpravneniaOsoba.NahradnyTypPreTlacak = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.Name = "UPanelSkupinaOpravneniaOsoba"
        Me.UPanelSkupinaOpravneniaOsoba.NazovPracovnehoPrvku = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.NechcemNacitavatPohlady = False
        Me.UPanelSkupinaOpravneniaOsoba.NechcemSpravuFiltrov = False
        Me.UPanelSkupinaOpravneniaOsoba.NedavatMesiacDoTextu = False
        Me.UPanelSkupinaOpravneniaOsoba.NotSaveRestore = False
        Me.UPanelSkupinaOpravneniaOsoba.oAplikaciaData = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.oAplikaciaWin = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.ObdobiePanelu = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.Oid = ""
        Me.UPanelSkupinaOpravneniaOsoba.ParentPanel = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.PivotForm = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.PomObjectType = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.PovolDragDropNaPaneli = False
        Me.UPanelSkupinaOpravneniaOsoba.PriamaTlac = False
        Me.UPanelSkupinaOpravneniaOsoba.QuickSearchEnabled = False
        Me.UPanelSkupinaOpravneniaOsoba.RiadkovaEditacia = False
        Me.UPanelSkupinaOpravneniaOsoba.RokVisible = False
        Me.UPanelSkupinaOpravneniaOsoba.SchovavatTooBar = False
        Me.UPanelSkupinaOpravneniaOsoba.SchovavatZalozku = False
        Me.UPanelSkupinaOpravneniaOsoba.SpravcaRozlozeni = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.StlpcePostFix = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.StlpcePostFixPivot = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.Uow = Nothing
        Me.UPanelSkupinaOpravneniaOsoba.UseQuickSearch = True
        Me.UPanelSkupinaOpravneniaOsoba.ZakazKopia = False
        Me.UPanelSkupinaOpravneniaOsoba.ZobrazitBarNadpis = True
        '
        'UPanelDruhSkoleniaOsoba
        '
        Me.UPanelDruhSkoleniaOsoba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelDruhSkoleniaOsoba.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelDruhSkoleniaOsoba.ChangeColumnsDict = Nothing
        Me.UPanelDruhSkoleniaOsoba.DataObjectType = Nothing
        Me.UPanelDruhSkoleniaOsoba.DataSource = Nothing
        Me.UPanelDruhSkoleniaOsoba.DataTypeCollection = Nothing
        Me.UPanelDruhSkoleniaOsoba.DC_Postfix = ""
        Me.UPanelDruhSkoleniaOsoba.filteringUIContext = Nothing
        Me.UPanelDruhSkoleniaOsoba.FormatColumnsDict = Nothing
        Me.UPanelDruhSkoleniaOsoba.GridID = Nothing
        Me.UPanelDruhSkoleniaOsoba.GridStatusBar = Nothing
        Me.UPanelDruhSkoleniaOsoba.IsLinqDatasource = False
        Me.UPanelDruhSkoleniaOsoba.jePrezeraciMod = False
        Me.UPanelDruhSkoleniaOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelDruhSkoleniaOsoba, "UPanelDruhSkoleniaOsoba")
        Me.UPanelDruhSkoleniaOsoba.MaSumary = False
        Me.UPanelDruhSkoleniaOsoba.NahradnyTypPreTlacak = Nothing
        Me.UPanelDruhSkoleniaOsoba.Name = "UPanelDruhSkoleniaOsoba"
        Me.UPanelDruhSkoleniaOsoba.NazovPracovnehoPrvku = Nothing
        Me.UPanelDruhSkoleniaOsoba.NechcemNacitavatPohlady = False
        Me.UPanelDruhSkoleniaOsoba.NechcemSpravuFiltrov = False
        Me.UPanelDruhSkoleniaOsoba.NedavatMesiacDoTextu = False
        Me.UPanelDruhSkoleniaOsoba.NotSaveRestore = False
        Me.UPanelDruhSkoleniaOsoba.oAplikaciaData = Nothing
        Me.UPanelDruhSkoleniaOsoba.oAplikaciaWin = Nothing
        Me.UPanelDruhSkoleniaOsoba.ObdobiePanelu = Nothing
        Me.UPanelDruhSkoleniaOsoba.Oid = ""
        Me.UPanelDruhSkoleniaOsoba.ParentPanel = Nothing
        Me.UPanelDruhSkoleniaOsoba.PivotForm = Nothing
        Me.UPanelDruhSkoleniaOsoba.PomObjectType = Nothing
        Me.UPanelDruhSkoleniaOsoba.PovolDragDropNaPaneli = False
        Me.UPanelDruhSkoleniaOsoba.PriamaTlac = False
        Me.UPanelDruhSkoleniaOsoba.QuickSearchEnabled = False
        Me.UPanelDruhSkoleniaOsoba.RiadkovaEditacia = False
        Me.UPanelDruhSkoleniaOsoba.RokVisible = False
        Me.UPanelDruhSkoleniaOsoba.SchovavatTooBar = False
        Me.UPanelDruhSkoleniaOsoba.SchovavatZalozku = False
        Me.UPanelDruhSkoleniaOsoba.SpravcaRozlozeni = Nothing
        Me.UPanelDruhSkoleniaOsoba.StlpcePostFix = Nothing
        Me.UPanelDruhSkoleniaOsoba.StlpcePostFixPivot = Nothing
        Me.UPanelDruhSkoleniaOsoba.Uow = Nothing
        Me.UPanelDruhSkoleniaOsoba.UseQuickSearch = True
        Me.UPanelDruhSkoleniaOsoba.ZakazKopia = False
        Me.UPanelDruhSkoleniaOsoba.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoOpakovaneSkolenie
        '
        Me.BLookUpEditXnoOpakovaneSkolenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoOpakovaneSkolenie.DetailMember = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EditValueObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterIndex = 0
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterStop = False
        Me.BLookUpEditXnoOpakovaneSkolenie.Funkcie = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOpakovaneSkolenie, "BLookUpEditXnoOpakovaneSkolenie")
        Me.BLookUpEditXnoOpakovaneSkolenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOpakovaneSkolenie.Name = "BLookUpEditXnoOpakovaneSkolenie"
        Me.BLookUpEditXnoOpakovaneSkolenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOpakovaneSkolenie.NoUpAndDown = True
        Me.BLookUpEditXnoOpakovaneSkolenie.ParentObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOpakovaneSkolenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.NullText = resources.GetString("BLookUpEditXnoOpakovaneSkolenie.Properties.NullText")
        Me.BLookUpEditXnoOpakovaneSkolenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniNovy = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniTriBodkyTlacitka = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCItemCislo, Me.LCItemOpakovaneSkolenie, Me.LayoutControlGroup2, Me.SplitterItem2, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItemNazov})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 387)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCItemCislo
        '
        Me.LCItemCislo.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LCItemCislo, "LCItemCislo")
        Me.LCItemCislo.Location = New System.Drawing.Point(0, 30)
        Me.LCItemCislo.Name = "LCItemCislo"
        Me.LCItemCislo.Size = New System.Drawing.Size(392, 30)
        Me.LCItemCislo.TextSize = New System.Drawing.Size(133, 13)
        '
        'LCItemOpakovaneSkolenie
        '
        Me.LCItemOpakovaneSkolenie.Control = Me.BLookUpEditXnoOpakovaneSkolenie
        resources.ApplyResources(Me.LCItemOpakovaneSkolenie, "LCItemOpakovaneSkolenie")
        Me.LCItemOpakovaneSkolenie.Location = New System.Drawing.Point(0, 60)
        Me.LCItemOpakovaneSkolenie.Name = "LCItemOpakovaneSkolenie"
        Me.LCItemOpakovaneSkolenie.Size = New System.Drawing.Size(784, 30)
        Me.LCItemOpakovaneSkolenie.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCPanelGridDruh, Me.LCPanelGridSkupiny, Me.SplitterItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(784, 263)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LCPanelGridDruh
        '
        Me.LCPanelGridDruh.Control = Me.UPanelDruhSkoleniaOsoba
        resources.ApplyResources(Me.LCPanelGridDruh, "LCPanelGridDruh")
        Me.LCPanelGridDruh.Location = New System.Drawing.Point(0, 0)
        Me.LCPanelGridDruh.Name = "LCPanelGridDruh"
        Me.LCPanelGridDruh.Size = New System.Drawing.Size(387, 257)
        Me.LCPanelGridDruh.TextLocation = DevExpress.Utils.Locations.Right
        Me.LCPanelGridDruh.TextSize = New System.Drawing.Size(133, 13)
        '
        'LCPanelGridSkupiny
        '
        Me.LCPanelGridSkupiny.Control = Me.UPanelSkupinaOpravneniaOsoba
        resources.ApplyResources(Me.LCPanelGridSkupiny, "LCPanelGridSkupiny")
        Me.LCPanelGridSkupiny.Location = New System.Drawing.Point(392, 0)
        Me.LCPanelGridSkupiny.Name = "LCPanelGridSkupiny"
        Me.LCPanelGridSkupiny.Size = New System.Drawing.Size(386, 257)
        Me.LCPanelGridSkupiny.TextLocation = DevExpress.Utils.Locations.Right
        Me.LCPanelGridSkupiny.TextSize = New System.Drawing.Size(133, 13)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(387, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 257)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 119)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(784, 5)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoOsoba
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(474, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(133, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(474, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(310, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditNezahrnatDoPlanuSkol
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(784, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(392, 30)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(392, 30)
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItemNazov.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoOsoba
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(288, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(95, 13)
        '
        'EditOsvedcenieOsoba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOsvedcenieOsoba"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezahrnatDoPlanuSkol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemOpakovaneSkolenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPanelGridDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPanelGridSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LCItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoOpakovaneSkolenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LCItemOpakovaneSkolenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelSkupinaOpravneniaOsoba As uPanelGridSkupinaOpravneniaOsoba
    Friend WithEvents UPanelDruhSkoleniaOsoba As uPanelGridDruhSkoleniaOsoba
    Friend WithEvents LCPanelGridDruh As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPanelGridSkupiny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BLookUpEditXnoOsoba As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNezahrnatDoPlanuSkol As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
