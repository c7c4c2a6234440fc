Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDennik
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDennik))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BTextEditPoznamka = New bMRUEdit()
        Me.UPanelGridDPH1 = New uPanelGridDPH()
        Me.UcPolozkyTlacitka1 = New ucPolozkyTlacitka()
        Me.UPanelGridPol = New uPanelGrid()
        Me.BCalcEditDL = New bCalcEdit()
        Me.BCalcEditMD = New bCalcEdit()
        Me.BLookUpEditMena = New bLookUpEditXpc()
        Me.BButtonEditKurz = New bButtonEditKurz()
        Me.BCalcEditMDCM = New bCalcEdit()
        Me.BCalcEditDLCM = New bCalcEdit()
        Me.BLookUpEditXpcZakazka = New bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New bLookUpEditXpc()
        Me.BLookUpEditXpcUcet = New bLookUpEditXpc()
        Me.BSpinEditPolozka = New bCalcEdit()
        Me.BDateEditDatum = New bDateEdit()
        Me.BSpinEditCislo = New bCalcEdit()
        Me.BLookUpEditXpcDruh = New bLookUpEditXpc()
        Me.BCalcEditDokladMD = New bCalcEditBold()
        Me.BCalcEditDokladDL = New bCalcEditBold()
        Me.BCalcEditDokladRozdiel = New bCalcEditBold()
        Me.BSearchLookUpOrg = New bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVS = New bTextEdit()
        Me.btnZapisatSaldo = New bSimpleButton()
        Me.btnZrusitUhradu = New bSimpleButton()
        Me.btnDPH = New bSimpleButton()
        Me.btnZrusitDPH = New bSimpleButton()
        Me.BSimpleButtonAplikovatSablonu = New bSimpleButton()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.layCudziaMena = New bLayoutControlGroup()
        Me.layMena = New bLayoutControlItem()
        Me.layKurz = New bLayoutControlItem()
        Me.layCiastkaMDCM = New bLayoutControlItem()
        Me.layCiastkaDLCM = New bLayoutControlItem()
        Me.LayoutControlItem20 = New bLayoutControlItem()
        Me.LayoutControlItem29 = New bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPolozky = New bLayoutControlGroup()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlGroupDPH = New bLayoutControlGroup()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem24 = New bLayoutControlItem()
        Me.LayoutControlItem26 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        Me.LayoutControlItem15 = New bLayoutControlItem()
        Me.LayoutControlItem16 = New bLayoutControlItem()
        Me.LayoutControlItem11 = New bLayoutControlItem()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.EmptySpaceItem3 = New bEmptySpaceItem()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.LayoutControlItem13 = New bLayoutControlItem()
        Me.LayoutControlItem8 = New bLayoutControlItem()
        Me.EmptySpaceItem11 = New bEmptySpaceItem()
        Me.EmptySpaceItem8 = New bEmptySpaceItem()
        Me.EmptySpaceItem9 = New bEmptySpaceItem()
        Me.EmptySpaceItem12 = New bEmptySpaceItem()
        Me.LayoutControlItem17 = New bLayoutControlItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.layPolozka = New bLayoutControlItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.layAplikovatSablonu = New bLayoutControlItem()
        Me.EmptySpaceItem4 = New bEmptySpaceItem()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        Me.LayoutControlItem19 = New bLayoutControlItem()
        Me.LayoutControlItem14 = New bLayoutControlItem()
        Me.LayoutControlItem27 = New bLayoutControlItem()
        Me.EmptySpaceItem10 = New bEmptySpaceItem()
        Me.LayoutControlItem10 = New bLayoutControlItem()
        Me.EmptySpaceItem14 = New bEmptySpaceItem()
        Me.EmptySpaceItem15 = New bEmptySpaceItem()
        Me.EmptySpaceItem16 = New bEmptySpaceItem()
        Me.EmptySpaceItem17 = New bEmptySpaceItem()
        Me.EmptySpaceItem18 = New bEmptySpaceItem()
        Me.EmptySpaceItem13 = New bEmptySpaceItem()
        Me.EmptySpaceItem19 = New bEmptySpaceItem()
        Me.EmptySpaceItem20 = New bEmptySpaceItem()
        Me.BarButtonItemUlozitSablonu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemCudziaMena = New DevExpress.XtraBars.BarCheckItem()
        Me.EmptySpaceItem5 = New bEmptySpaceItem()
        Me.EmptySpaceItem6 = New bEmptySpaceItem()
        Me.EmptySpaceItem7 = New bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMDCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDLCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCudziaMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCiastkaMDCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCiastkaDLCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAplikovatSablonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemUlozitSablonu, Me.BarCheckItemCudziaMena})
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
        Me.BarHlavny.LinksPersistInfo.Insert(4, New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemCudziaMena, DevExpress.XtraBars.BarItemPaintStyle.Caption))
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozitSablonu)})
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDL)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMDCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDLCM)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladMD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladDL)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.btnZapisatSaldo)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitUhradu)
        Me.BLayoutControl1.Controls.Add(Me.btnDPH)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitDPH)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAplikovatSablonu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCudziaMena})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(518, 198, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'UPanelGridDPH1
        '
        Me.UPanelGridDPH1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPH1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDPH1.ChangeColumnsDict = Nothing
        Me.UPanelGridDPH1.DataObjectType = Nothing
        Me.UPanelGridDPH1.DataSource = Nothing
        Me.UPanelGridDPH1.DataTypeCollection = Nothing
        Me.UPanelGridDPH1.DC_Postfix = ""
        Me.UPanelGridDPH1.filteringUIContext = Nothing
        Me.UPanelGridDPH1.FormatColumnsDict = Nothing
        Me.UPanelGridDPH1.GridID = Nothing
        Me.UPanelGridDPH1.GridStatusBar = 0
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NedavatMesiacDoTextu = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.Oid = ""
        Me.UPanelGridDPH1.oStlpceHelper = Nothing
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PomObjectType = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
        Me.UPanelGridDPH1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDPH1.StlpcePostFix = Nothing
        Me.UPanelGridDPH1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDPH1.Uow = Nothing
        Me.UPanelGridDPH1.UseQuickSearch = True
        Me.UPanelGridDPH1.ZakazKopia = False
        Me.UPanelGridDPH1.ZobrazitBarNadpis = True
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
        '
        'UPanelGridPol
        '
        Me.UPanelGridPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPol.ChangeColumnsDict = Nothing
        Me.UPanelGridPol.DataObjectType = Nothing
        Me.UPanelGridPol.DataSource = Nothing
        Me.UPanelGridPol.DataTypeCollection = Nothing
        Me.UPanelGridPol.DC_Postfix = ""
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = 0
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPol, "UPanelGridPol")
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPol.Name = "UPanelGridPol"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NedavatMesiacDoTextu = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.Oid = ""
        Me.UPanelGridPol.oStlpceHelper = Nothing
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PomObjectType = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'BCalcEditDL
        '
        Me.BCalcEditDL.EnterIndex = 0
        Me.BCalcEditDL.EnterMoveNextControl = True
        Me.BCalcEditDL.EnterStop = False
        Me.BCalcEditDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDL, "BCalcEditDL")
        Me.BCalcEditDL.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDL.Name = "BCalcEditDL"
        Me.BCalcEditDL.NemenitDisabledColor = False
        Me.BCalcEditDL.NezobrazovatKalkulacku = True
        Me.BCalcEditDL.NezobrazovatNulu = False
        Me.BCalcEditDL.StyleController = Me.BLayoutControl1
        Me.BCalcEditDL.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMD
        '
        Me.BCalcEditMD.EnterIndex = 0
        Me.BCalcEditMD.EnterMoveNextControl = True
        Me.BCalcEditMD.EnterStop = False
        Me.BCalcEditMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMD, "BCalcEditMD")
        Me.BCalcEditMD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMD.Name = "BCalcEditMD"
        Me.BCalcEditMD.NemenitDisabledColor = False
        Me.BCalcEditMD.NezobrazovatKalkulacku = True
        Me.BCalcEditMD.NezobrazovatNulu = False
        Me.BCalcEditMD.StyleController = Me.BLayoutControl1
        Me.BCalcEditMD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Undo)})
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = True
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.TabIndex = 36
        '
        'BButtonEditKurz
        '
        Me.BButtonEditKurz.EnterMoveNextControl = True
        Me.BButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.BButtonEditKurz.Name = "BButtonEditKurz"
        Me.BButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BButtonEditKurz.NeaktualizujKurz = True
        Me.BButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.BButtonEditKurz.TabIndex = 37
        '
        'BCalcEditMDCM
        '
        Me.BCalcEditMDCM.EnterMoveNextControl = True
        Me.BCalcEditMDCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMDCM.Name = "BCalcEditMDCM"
        Me.BCalcEditMDCM.NezobrazovatKalkulacku = True
        Me.BCalcEditMDCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditMDCM.TabIndex = 38
        '
        'BCalcEditDLCM
        '
        Me.BCalcEditDLCM.EnterMoveNextControl = True
        Me.BCalcEditDLCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDLCM.Name = "BCalcEditDLCM"
        Me.BCalcEditDLCM.NezobrazovatKalkulacku = True
        Me.BCalcEditDLCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditDLCM.TabIndex = 39
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DajLenPrezeranie = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterIndex = 0
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.EnterStop = False
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcet
        '
        Me.BLookUpEditXpcUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet.EnterIndex = 0
        Me.BLookUpEditXpcUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet.EnterStop = False
        Me.BLookUpEditXpcUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcet, "BLookUpEditXpcUcet")
        Me.BLookUpEditXpcUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcet.Name = "BLookUpEditXpcUcet"
        Me.BLookUpEditXpcUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet.NoUpAndDown = True
        Me.BLookUpEditXpcUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet.Properties.NullText = resources.GetString("BLookUpEditXpcUcet.Properties.NullText")
        Me.BLookUpEditXpcUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet.VypniTriBodkyTlacitka = False
        '
        'BSpinEditPolozka
        '
        resources.ApplyResources(Me.BSpinEditPolozka, "BSpinEditPolozka")
        Me.BSpinEditPolozka.EnterIndex = 0
        Me.BSpinEditPolozka.EnterMoveNextControl = True
        Me.BSpinEditPolozka.EnterStop = False
        Me.BSpinEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPolozka.Name = "BSpinEditPolozka"
        Me.BSpinEditPolozka.NemenitDisabledColor = False
        Me.BSpinEditPolozka.NezobrazovatKalkulacku = True
        Me.BSpinEditPolozka.NezobrazovatNulu = False
        Me.BSpinEditPolozka.StyleController = Me.BLayoutControl1
        Me.BSpinEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BSpinEditCislo
        '
        resources.ApplyResources(Me.BSpinEditCislo, "BSpinEditCislo")
        Me.BSpinEditCislo.EnterIndex = 0
        Me.BSpinEditCislo.EnterMoveNextControl = True
        Me.BSpinEditCislo.EnterStop = False
        Me.BSpinEditCislo.HodnotaAutomatickyPamatat = False
        Me.BSpinEditCislo.MenuManager = Me.BarManagerEdit
        Me.BSpinEditCislo.Name = "BSpinEditCislo"
        Me.BSpinEditCislo.NemenitDisabledColor = False
        Me.BSpinEditCislo.NezobrazovatKalkulacku = True
        Me.BSpinEditCislo.NezobrazovatNulu = False
        Me.BSpinEditCislo.StyleController = Me.BLayoutControl1
        Me.BSpinEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        Me.BLookUpEditXpcDruh.EnterIndex = 0
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.EnterStop = False
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDokladMD
        '
        Me.BCalcEditDokladMD.EnterIndex = 0
        Me.BCalcEditDokladMD.EnterMoveNextControl = True
        Me.BCalcEditDokladMD.EnterStop = False
        Me.BCalcEditDokladMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladMD, "BCalcEditDokladMD")
        Me.BCalcEditDokladMD.Name = "BCalcEditDokladMD"
        Me.BCalcEditDokladMD.NemenitDisabledColor = False
        Me.BCalcEditDokladMD.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladMD.NezobrazovatNulu = False
        Me.BCalcEditDokladMD.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladMD.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladMD.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladMD.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladMD.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladMD.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladMD.Properties.Mask.EditMask")
        Me.BCalcEditDokladMD.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladMD.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladMD.Properties.ReadOnly = True
        Me.BCalcEditDokladMD.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladMD.TabStop = False
        Me.BCalcEditDokladMD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladDL
        '
        Me.BCalcEditDokladDL.EnterIndex = 0
        Me.BCalcEditDokladDL.EnterMoveNextControl = True
        Me.BCalcEditDokladDL.EnterStop = False
        Me.BCalcEditDokladDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladDL, "BCalcEditDokladDL")
        Me.BCalcEditDokladDL.Name = "BCalcEditDokladDL"
        Me.BCalcEditDokladDL.NemenitDisabledColor = False
        Me.BCalcEditDokladDL.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladDL.NezobrazovatNulu = False
        Me.BCalcEditDokladDL.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladDL.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladDL.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladDL.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladDL.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladDL.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladDL.Properties.Mask.EditMask")
        Me.BCalcEditDokladDL.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladDL.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladDL.Properties.ReadOnly = True
        Me.BCalcEditDokladDL.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladDL.TabStop = False
        Me.BCalcEditDokladDL.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladRozdiel
        '
        Me.BCalcEditDokladRozdiel.EnterIndex = 0
        Me.BCalcEditDokladRozdiel.EnterMoveNextControl = True
        Me.BCalcEditDokladRozdiel.EnterStop = False
        Me.BCalcEditDokladRozdiel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladRozdiel, "BCalcEditDokladRozdiel")
        Me.BCalcEditDokladRozdiel.Name = "BCalcEditDokladRozdiel"
        Me.BCalcEditDokladRozdiel.NemenitDisabledColor = False
        Me.BCalcEditDokladRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladRozdiel.NezobrazovatNulu = True
        Me.BCalcEditDokladRozdiel.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladRozdiel.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladRozdiel.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCalcEditDokladRozdiel.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladRozdiel.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDokladRozdiel.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladRozdiel.Properties.Mask.EditMask")
        Me.BCalcEditDokladRozdiel.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladRozdiel.Properties.ReadOnly = True
        Me.BCalcEditDokladRozdiel.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladRozdiel.TabStop = False
        Me.BCalcEditDokladRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 0
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = False
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'btnZapisatSaldo
        '
        Me.btnZapisatSaldo.EnterIndex = 0
        Me.btnZapisatSaldo.EnterMoveNextControl = True
        Me.btnZapisatSaldo.EnterStop = False
        Me.btnZapisatSaldo.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.saldokonto
        resources.ApplyResources(Me.btnZapisatSaldo, "btnZapisatSaldo")
        Me.btnZapisatSaldo.Name = "btnZapisatSaldo"
        Me.btnZapisatSaldo.PaintDisabledAsEnabled = False
        Me.btnZapisatSaldo.StyleController = Me.BLayoutControl1
        '
        'btnZrusitUhradu
        '
        Me.btnZrusitUhradu.EnterIndex = 0
        Me.btnZrusitUhradu.EnterMoveNextControl = True
        Me.btnZrusitUhradu.EnterStop = False
        Me.btnZrusitUhradu.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.delete_16x16
        resources.ApplyResources(Me.btnZrusitUhradu, "btnZrusitUhradu")
        Me.btnZrusitUhradu.Name = "btnZrusitUhradu"
        Me.btnZrusitUhradu.PaintDisabledAsEnabled = False
        Me.btnZrusitUhradu.StyleController = Me.BLayoutControl1
        '
        'btnDPH
        '
        Me.btnDPH.EnterIndex = 0
        Me.btnDPH.EnterMoveNextControl = True
        Me.btnDPH.EnterStop = False
        Me.btnDPH.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        resources.ApplyResources(Me.btnDPH, "btnDPH")
        Me.btnDPH.Name = "btnDPH"
        Me.btnDPH.PaintDisabledAsEnabled = False
        Me.btnDPH.StyleController = Me.BLayoutControl1
        '
        'btnZrusitDPH
        '
        Me.btnZrusitDPH.EnterIndex = 0
        Me.btnZrusitDPH.EnterMoveNextControl = True
        Me.btnZrusitDPH.EnterStop = False
        Me.btnZrusitDPH.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.delete_16x16
        resources.ApplyResources(Me.btnZrusitDPH, "btnZrusitDPH")
        Me.btnZrusitDPH.Name = "btnZrusitDPH"
        Me.btnZrusitDPH.PaintDisabledAsEnabled = False
        Me.btnZrusitDPH.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAplikovatSablonu
        '
        Me.BSimpleButtonAplikovatSablonu.EnterIndex = 0
        Me.BSimpleButtonAplikovatSablonu.EnterMoveNextControl = True
        Me.BSimpleButtonAplikovatSablonu.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAplikovatSablonu, "BSimpleButtonAplikovatSablonu")
        Me.BSimpleButtonAplikovatSablonu.Name = "BSimpleButtonAplikovatSablonu"
        Me.BSimpleButtonAplikovatSablonu.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAplikovatSablonu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem29, Me.TabbedControlGroup1, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem11, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem13, Me.LayoutControlItem8, Me.EmptySpaceItem11, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem12, Me.LayoutControlItem17, Me.LayoutControlItem2, Me.layPolozka, Me.EmptySpaceItem2, Me.layAplikovatSablonu, Me.EmptySpaceItem4, Me.EmptySpaceItem1, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem27, Me.EmptySpaceItem10, Me.LayoutControlItem10, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.EmptySpaceItem13, Me.EmptySpaceItem19, Me.EmptySpaceItem20})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(686, 467)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layCudziaMena
        '
        Me.layCudziaMena.GroupBordersVisible = False
        Me.layCudziaMena.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCiastkaMDCM, Me.layCiastkaDLCM, Me.layMena, Me.layKurz})
        Me.layCudziaMena.Name = "layCudziaMena"
        Me.layCudziaMena.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.layCudziaMena.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 161.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 10.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 164.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 10.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 117.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 96.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 100.0R}})
        Me.layCudziaMena.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}})
        Me.layCudziaMena.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.UseParentOptions
        Me.layCudziaMena.OptionsItemText.TextToControlDistance = 5
        Me.layCudziaMena.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layCudziaMena.Size = New System.Drawing.Size(666, 24)
        Me.layCudziaMena.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        resources.ApplyResources(Me.layCudziaMena, "layCudziaMena")
        Me.layCudziaMena.TextVisible = False
        Me.layCudziaMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layMena
        '
        Me.layMena.AllowHide = False
        Me.layMena.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Disabled
        Me.layMena.Control = Me.BLookUpEditMena
        Me.layMena.Location = New System.Drawing.Point(345, 0)
        Me.layMena.Name = "layMena"
        Me.layMena.OptionsTableLayoutItem.ColumnIndex = 4
        Me.layMena.Size = New System.Drawing.Size(117, 24)
        Me.layMena.TextSize = New System.Drawing.Size(39, 13)
        resources.ApplyResources(Me.layMena, "layMena")
        '
        'layKurz
        '
        Me.layKurz.AllowHide = False
        Me.layKurz.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Disabled
        Me.layKurz.Control = Me.BButtonEditKurz
        Me.layKurz.Location = New System.Drawing.Point(462, 0)
        Me.layKurz.Name = "layKurz"
        Me.layKurz.OptionsTableLayoutItem.ColumnIndex = 5
        Me.layKurz.Size = New System.Drawing.Size(96, 24)
        Me.layKurz.TextSize = New System.Drawing.Size(36, 13)
        resources.ApplyResources(Me.layKurz, "layKurz")
        '
        'layCiastkaMDCM
        '
        Me.layCiastkaMDCM.AllowHide = False
        Me.layCiastkaMDCM.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Disabled
        Me.layCiastkaMDCM.Control = Me.BCalcEditMDCM
        Me.layCiastkaMDCM.Location = New System.Drawing.Point(0, 0)
        Me.layCiastkaMDCM.Name = "layCiastkaMDCM"
        Me.layCiastkaMDCM.OptionsTableLayoutItem.ColumnIndex = 0
        Me.layCiastkaMDCM.Size = New System.Drawing.Size(161, 24)
        Me.layCiastkaMDCM.TextSize = New System.Drawing.Size(56, 13)
        resources.ApplyResources(Me.layCiastkaMDCM, "layCiastkaMDCM")
        '
        'layCiastkaDLCM
        '
        Me.layCiastkaDLCM.AllowHide = False
        Me.layCiastkaDLCM.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Disabled
        Me.layCiastkaDLCM.Control = Me.BCalcEditDLCM
        Me.layCiastkaDLCM.Location = New System.Drawing.Point(171, 0)
        Me.layCiastkaDLCM.Name = "layCiastkaDLCM"
        Me.layCiastkaDLCM.OptionsTableLayoutItem.ColumnIndex = 2
        Me.layCiastkaDLCM.Size = New System.Drawing.Size(164, 24)
        Me.layCiastkaDLCM.TextSize = New System.Drawing.Size(56, 13)
        resources.ApplyResources(Me.layCiastkaDLCM, "layCiastkaDLCM")
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditDokladMD
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 413)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEditDokladDL
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(190, 413)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(56, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 195)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPolozky
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(666, 208)
        Me.TabbedControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPolozky, Me.LayoutControlGroupDPH})
        '
        'LayoutControlGroupPolozky
        '
        Me.LayoutControlGroupPolozky.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.LayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPolozky.Name = "LayoutControlGroupPolozky"
        Me.LayoutControlGroupPolozky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPolozky.Size = New System.Drawing.Size(660, 177)
        resources.ApplyResources(Me.LayoutControlGroupPolozky, "LayoutControlGroupPolozky")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPol
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(660, 177)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroupDPH
        '
        Me.LayoutControlGroupDPH.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        Me.LayoutControlGroupDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroupDPH.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupDPH.Name = "LayoutControlGroupDPH"
        Me.LayoutControlGroupDPH.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDPH.Size = New System.Drawing.Size(660, 177)
        resources.ApplyResources(Me.LayoutControlGroupDPH, "LayoutControlGroupDPH")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridDPH1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(660, 177)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditMD
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditDL
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(171, 60)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(164, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UcPolozkyTlacitka1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 39)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(110, 39)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(666, 39)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcUcet
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(171, 36)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(164, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(335, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(164, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(370, 413)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(113, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditDokladRozdiel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(483, 413)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(161, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(462, 26)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnDPH
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(529, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(462, 120)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(67, 26)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 146)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(345, 36)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSpinEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(345, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'layPolozka
        '
        Me.layPolozka.Control = Me.BSpinEditPolozka
        resources.ApplyResources(Me.layPolozka, "layPolozka")
        Me.layPolozka.Location = New System.Drawing.Point(462, 0)
        Me.layPolozka.Name = "layPolozka"
        Me.layPolozka.Size = New System.Drawing.Size(96, 26)
        Me.layPolozka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.layPolozka.TextSize = New System.Drawing.Size(36, 13)
        Me.layPolozka.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(558, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layAplikovatSablonu
        '
        Me.layAplikovatSablonu.Control = Me.BSimpleButtonAplikovatSablonu
        resources.ApplyResources(Me.layAplikovatSablonu, "layAplikovatSablonu")
        Me.layAplikovatSablonu.Location = New System.Drawing.Point(568, 0)
        Me.layAplikovatSablonu.Name = "layAplikovatSablonu"
        Me.layAplikovatSablonu.Size = New System.Drawing.Size(98, 26)
        Me.layAplikovatSablonu.TextSize = New System.Drawing.Size(0, 0)
        Me.layAplikovatSablonu.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(558, 36)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(108, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(345, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(321, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(345, 94)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnZapisatSaldo
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(529, 94)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnZrusitUhradu
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(638, 94)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(462, 94)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(67, 26)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnZrusitDPH
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(638, 120)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(335, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(335, 36)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(161, 36)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(335, 94)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 403)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(666, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 437)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(666, 10)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(180, 413)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'BarButtonItemUlozitSablonu
        '
        resources.ApplyResources(Me.BarButtonItemUlozitSablonu, "BarButtonItemUlozitSablonu")
        Me.BarButtonItemUlozitSablonu.Id = 13
        Me.BarButtonItemUlozitSablonu.Name = "BarButtonItemUlozitSablonu"
        '
        'BarCheckItemCudziaMena
        '
        resources.ApplyResources(Me.BarCheckItemCudziaMena, "BarCheckItemCudziaMena")
        Me.BarCheckItemCudziaMena.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.BarCheckItemCudziaMena.Id = 19
        Me.BarCheckItemCudziaMena.Name = "BarCheckItemCudziaMena"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(159, 26)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(155, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(314, 26)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(234, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(510, 84)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(120, 10)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDennik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDennik"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMDCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDLCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCudziaMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCiastkaMDCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCiastkaDLCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAplikovatSablonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
