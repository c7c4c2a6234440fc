Namespace EcoSun.Win.Vtz
Partial Class EditPolozkaZariadenia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'UPOZORNENIE: Nasledujúca procedúra sa vyžaduje pre Návrhára formulárov systému Windows
    'Môžete ju upraviť pomocou Návrhára formulárov systému Windows. 
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolozkaZariadenia))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoTechnickeParametre = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridPorucha1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.BTextEditRokTlakovejSkusky = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCisloPolozky = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhNHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoDruhPU = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPHP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypoveOznacenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumVyradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditSerioveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BLookUpEditXnoPriestor = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemObjekt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPriestor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEvidencneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumZaradenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypoveOznacenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumVyradenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSerioveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPHP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhNHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRokTlakovejSkusky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridTechnickeParametre1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridTechnickeParametre()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokTlakovejSkusky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhNHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPHP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPriestor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPriestor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumZaradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypoveOznacenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumVyradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSerioveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPHP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhNHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRokTlakovejSkusky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.NovyKopia = True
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTechnickeParametre1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTechnickeParametre)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokTlakovejSkusky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhNHS)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPU)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPHP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSerioveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPriestor)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(733, 140, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoTechnickeParametre
        '
        Me.BLookUpEditXnoTechnickeParametre.DajLenPrezeranie = False
        Me.BLookUpEditXnoTechnickeParametre.DetailMember = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EditValueObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EnterIndex = 0
        Me.BLookUpEditXnoTechnickeParametre.EnterStop = False
        Me.BLookUpEditXnoTechnickeParametre.Funkcie = Nothing
        Me.BLookUpEditXnoTechnickeParametre.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTechnickeParametre, "BLookUpEditXnoTechnickeParametre")
        Me.BLookUpEditXnoTechnickeParametre.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTechnickeParametre.Name = "BLookUpEditXnoTechnickeParametre"
        Me.BLookUpEditXnoTechnickeParametre.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTechnickeParametre.NoUpAndDown = True
        Me.BLookUpEditXnoTechnickeParametre.ParentObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTechnickeParametre.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoTechnickeParametre.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTechnickeParametre.VypniEditTlacitka = True
        Me.BLookUpEditXnoTechnickeParametre.VypniGridTlacitko = False
        Me.BLookUpEditXnoTechnickeParametre.VypniNovy = False
        Me.BLookUpEditXnoTechnickeParametre.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        Me.RtFpanelPoznamka.SablonaKluc = Nothing
        '
        'UPanelGridPorucha1
        '
        Me.UPanelGridPorucha1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPorucha1.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha1.DataObjectType = Nothing
        Me.UPanelGridPorucha1.DataSource = Nothing
        Me.UPanelGridPorucha1.DataTypeCollection = Nothing
        Me.UPanelGridPorucha1.DC_Postfix = ""
        Me.UPanelGridPorucha1.filteringUIContext = Nothing
        Me.UPanelGridPorucha1.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha1.GridID = Nothing
        Me.UPanelGridPorucha1.GridStatusBar = CType(0, Short)
        Me.UPanelGridPorucha1.IsLinqDatasource = False
        Me.UPanelGridPorucha1.jePrezeraciMod = False
        Me.UPanelGridPorucha1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha1, "UPanelGridPorucha1")
        Me.UPanelGridPorucha1.MaSumary = False
        Me.UPanelGridPorucha1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPorucha1.Name = "UPanelGridPorucha1"
        Me.UPanelGridPorucha1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha1.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha1.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha1.NedavatMesiacDoTextu = False
        Me.UPanelGridPorucha1.NotSaveRestore = False
        Me.UPanelGridPorucha1.oAplikaciaData = Nothing
        Me.UPanelGridPorucha1.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha1.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha1.Oid = ""
        Me.UPanelGridPorucha1.ParentPanel = Nothing
        Me.UPanelGridPorucha1.PivotForm = Nothing
        Me.UPanelGridPorucha1.PomObjectType = Nothing
        Me.UPanelGridPorucha1.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha1.PriamaTlac = False
        Me.UPanelGridPorucha1.QuickSearchEnabled = False
        Me.UPanelGridPorucha1.RiadkovaEditacia = False
        Me.UPanelGridPorucha1.RokVisible = False
        Me.UPanelGridPorucha1.SchovavatTooBar = False
        Me.UPanelGridPorucha1.SchovavatZalozku = True
        Me.UPanelGridPorucha1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPorucha1.StlpcePostFix = Nothing
        Me.UPanelGridPorucha1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPorucha1.Uow = Nothing
        Me.UPanelGridPorucha1.UseQuickSearch = True
        Me.UPanelGridPorucha1.ZakazKopia = False
        Me.UPanelGridPorucha1.ZobrazitBarNadpis = True
        '
        'BTextEditRokTlakovejSkusky
        '
        Me.BTextEditRokTlakovejSkusky.EnterIndex = 0
        Me.BTextEditRokTlakovejSkusky.EnterMoveNextControl = True
        Me.BTextEditRokTlakovejSkusky.EnterStop = False
        Me.BTextEditRokTlakovejSkusky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokTlakovejSkusky, "BTextEditRokTlakovejSkusky")
        Me.BTextEditRokTlakovejSkusky.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokTlakovejSkusky.Name = "BTextEditRokTlakovejSkusky"
        Me.BTextEditRokTlakovejSkusky.NoUpAndDown = True
        Me.BTextEditRokTlakovejSkusky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokTlakovejSkusky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokTlakovejSkusky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokTlakovejSkusky.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokTlakovejSkusky.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloPolozky
        '
        Me.BTextEditCisloPolozky.EnterIndex = 0
        Me.BTextEditCisloPolozky.EnterMoveNextControl = True
        Me.BTextEditCisloPolozky.EnterStop = False
        Me.BTextEditCisloPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPolozky, "BTextEditCisloPolozky")
        Me.BTextEditCisloPolozky.Name = "BTextEditCisloPolozky"
        Me.BTextEditCisloPolozky.NoUpAndDown = True
        Me.BTextEditCisloPolozky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloPolozky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloPolozky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloPolozky.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPolozky.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhNHS
        '
        Me.BLookUpEditXnoDruhNHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhNHS.DetailMember = Nothing
        Me.BLookUpEditXnoDruhNHS.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhNHS.EnterIndex = 0
        Me.BLookUpEditXnoDruhNHS.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhNHS.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhNHS.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhNHS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhNHS, "BLookUpEditXnoDruhNHS")
        Me.BLookUpEditXnoDruhNHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhNHS.Name = "BLookUpEditXnoDruhNHS"
        Me.BLookUpEditXnoDruhNHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhNHS.NoUpAndDown = True
        Me.BLookUpEditXnoDruhNHS.ParentObject = Nothing
        Me.BLookUpEditXnoDruhNHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhNHS.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhNHS.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhNHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhNHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhNHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhNHS.Properties.NullText = resources.GetString("BLookUpEditXnoDruhNHS.Properties.NullText")
        Me.BLookUpEditXnoDruhNHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhNHS.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhNHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhNHS.VypniNovy = False
        Me.BLookUpEditXnoDruhNHS.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumVyroby
        '
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyroby.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyroby.Properties.Mask.EditMask")
        Me.BDateEditDatumVyroby.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyroby.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyroby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhPU
        '
        Me.BLookUpEditXnoDruhPU.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPU.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPU.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPU.EnterIndex = 0
        Me.BLookUpEditXnoDruhPU.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPU.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPU.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoDruhPU.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhPU, "BLookUpEditXnoDruhPU")
        Me.BLookUpEditXnoDruhPU.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPU.Name = "BLookUpEditXnoDruhPU"
        Me.BLookUpEditXnoDruhPU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPU.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPU.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPU.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPU.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPU.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhPU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPU.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPU.Properties.NullText")
        Me.BLookUpEditXnoDruhPU.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPU.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPU.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPU.VypniNovy = False
        Me.BLookUpEditXnoDruhPU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhPHP
        '
        Me.BLookUpEditXnoDruhPHP.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPHP.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPHP.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPHP.EnterIndex = 0
        Me.BLookUpEditXnoDruhPHP.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPHP.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPHP.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoDruhPHP.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhPHP, "BLookUpEditXnoDruhPHP")
        Me.BLookUpEditXnoDruhPHP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPHP.Name = "BLookUpEditXnoDruhPHP"
        Me.BLookUpEditXnoDruhPHP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPHP.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPHP.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPHP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPHP.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPHP.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhPHP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPHP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPHP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPHP.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPHP.Properties.NullText")
        Me.BLookUpEditXnoDruhPHP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPHP.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPHP.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPHP.VypniNovy = False
        Me.BLookUpEditXnoDruhPHP.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniNovy = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTypoveOznacenie
        '
        Me.BLookUpEditXnoTypoveOznacenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypoveOznacenie.DetailMember = Nothing
        Me.BLookUpEditXnoTypoveOznacenie.EditValueObject = Nothing
        Me.BLookUpEditXnoTypoveOznacenie.EnterIndex = 0
        Me.BLookUpEditXnoTypoveOznacenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoTypoveOznacenie.EnterStop = False
        Me.BLookUpEditXnoTypoveOznacenie.Funkcie = Nothing
        Me.BLookUpEditXnoTypoveOznacenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTypoveOznacenie, "BLookUpEditXnoTypoveOznacenie")
        Me.BLookUpEditXnoTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypoveOznacenie.Name = "BLookUpEditXnoTypoveOznacenie"
        Me.BLookUpEditXnoTypoveOznacenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypoveOznacenie.NoUpAndDown = True
        Me.BLookUpEditXnoTypoveOznacenie.ParentObject = Nothing
        Me.BLookUpEditXnoTypoveOznacenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTypoveOznacenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoTypoveOznacenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoTypoveOznacenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTypoveOznacenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoTypoveOznacenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTypoveOznacenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoTypoveOznacenie.Properties.NullText = resources.GetString("BLookUpEditXnoTypoveOznacenie.Properties.NullText")
        Me.BLookUpEditXnoTypoveOznacenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypoveOznacenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypoveOznacenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypoveOznacenie.VypniNovy = False
        Me.BLookUpEditXnoTypoveOznacenie.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumVyradenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyradenia, "BDateEditDatumVyradenia")
        Me.BDateEditDatumVyradenia.EnterIndex = 0
        Me.BDateEditDatumVyradenia.EnterMoveNextControl = True
        Me.BDateEditDatumVyradenia.EnterStop = False
        Me.BDateEditDatumVyradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyradenia.Name = "BDateEditDatumVyradenia"
        Me.BDateEditDatumVyradenia.NoUpAndDown = True
        Me.BDateEditDatumVyradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVyradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVyradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyradenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditSerioveCislo
        '
        Me.BTextEditSerioveCislo.EnterIndex = 0
        Me.BTextEditSerioveCislo.EnterMoveNextControl = True
        Me.BTextEditSerioveCislo.EnterStop = False
        Me.BTextEditSerioveCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSerioveCislo, "BTextEditSerioveCislo")
        Me.BTextEditSerioveCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditSerioveCislo.Name = "BTextEditSerioveCislo"
        Me.BTextEditSerioveCislo.NoUpAndDown = True
        Me.BTextEditSerioveCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSerioveCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSerioveCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSerioveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditSerioveCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidencneCislo
        '
        Me.BTextEditEvidencneCislo.EnterIndex = 0
        Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
        Me.BTextEditEvidencneCislo.EnterStop = False
        Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
        Me.BTextEditEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
        Me.BTextEditEvidencneCislo.NoUpAndDown = True
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPriestor
        '
        Me.BLookUpEditXnoPriestor.DajLenPrezeranie = False
        Me.BLookUpEditXnoPriestor.DetailMember = Nothing
        Me.BLookUpEditXnoPriestor.EditValueObject = Nothing
        Me.BLookUpEditXnoPriestor.EnterIndex = 0
        Me.BLookUpEditXnoPriestor.EnterMoveNextControl = True
        Me.BLookUpEditXnoPriestor.EnterStop = False
        Me.BLookUpEditXnoPriestor.Funkcie = Nothing
        Me.BLookUpEditXnoPriestor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPriestor, "BLookUpEditXnoPriestor")
        Me.BLookUpEditXnoPriestor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPriestor.Name = "BLookUpEditXnoPriestor"
        Me.BLookUpEditXnoPriestor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPriestor.NoUpAndDown = True
        Me.BLookUpEditXnoPriestor.ParentObject = Nothing
        Me.BLookUpEditXnoPriestor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPriestor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPriestor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPriestor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPriestor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoPriestor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPriestor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPriestor.Properties.NullText = resources.GetString("BLookUpEditXnoPriestor.Properties.NullText")
        Me.BLookUpEditXnoPriestor.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPriestor.VypniEditTlacitka = False
        Me.BLookUpEditXnoPriestor.VypniGridTlacitko = False
        Me.BLookUpEditXnoPriestor.VypniNovy = False
        Me.BLookUpEditXnoPriestor.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        Me.BLookUpEditXnoUmiestnenie.Funkcie = Nothing
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObjekt, Me.LayoutControlItemPriestor, Me.LayoutControlItemEvidencneCislo, Me.LayoutControlItemNazov, Me.LayoutControlItemDatumZaradenia, Me.LayoutControlItemTypoveOznacenie, Me.LayoutControlItemDatumVyradenia, Me.LayoutControlItemSerioveCislo, Me.LayoutControlItem1, Me.LayoutControlItemDruhPHP, Me.LayoutControlItemDruhPU, Me.LayoutControlItem6, Me.LayoutControlItemDruhNHS, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItemRokTlakovejSkusky, Me.TabbedControlGroup1, Me.LayoutControlItem10, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(534, 507)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemObjekt
        '
        Me.LayoutControlItemObjekt.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItemObjekt, "LayoutControlItemObjekt")
        Me.LayoutControlItemObjekt.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemObjekt.Name = "LayoutControlItemObjekt"
        Me.LayoutControlItemObjekt.Size = New System.Drawing.Size(408, 30)
        Me.LayoutControlItemObjekt.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemPriestor
        '
        Me.LayoutControlItemPriestor.Control = Me.BLookUpEditXnoPriestor
        resources.ApplyResources(Me.LayoutControlItemPriestor, "LayoutControlItemPriestor")
        Me.LayoutControlItemPriestor.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPriestor.Name = "LayoutControlItemPriestor"
        Me.LayoutControlItemPriestor.Size = New System.Drawing.Size(534, 30)
        Me.LayoutControlItemPriestor.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemEvidencneCislo
        '
        Me.LayoutControlItemEvidencneCislo.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItemEvidencneCislo, "LayoutControlItemEvidencneCislo")
        Me.LayoutControlItemEvidencneCislo.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemEvidencneCislo.Name = "LayoutControlItemEvidencneCislo"
        Me.LayoutControlItemEvidencneCislo.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemEvidencneCislo.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(534, 30)
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemDatumZaradenia
        '
        Me.LayoutControlItemDatumZaradenia.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItemDatumZaradenia, "LayoutControlItemDatumZaradenia")
        Me.LayoutControlItemDatumZaradenia.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItemDatumZaradenia.Name = "LayoutControlItemDatumZaradenia"
        Me.LayoutControlItemDatumZaradenia.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemDatumZaradenia.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemTypoveOznacenie
        '
        Me.LayoutControlItemTypoveOznacenie.Control = Me.BLookUpEditXnoTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItemTypoveOznacenie, "LayoutControlItemTypoveOznacenie")
        Me.LayoutControlItemTypoveOznacenie.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItemTypoveOznacenie.Name = "LayoutControlItemTypoveOznacenie"
        Me.LayoutControlItemTypoveOznacenie.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemTypoveOznacenie.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemDatumVyradenia
        '
        Me.LayoutControlItemDatumVyradenia.Control = Me.BDateEditDatumVyradenia
        resources.ApplyResources(Me.LayoutControlItemDatumVyradenia, "LayoutControlItemDatumVyradenia")
        Me.LayoutControlItemDatumVyradenia.Location = New System.Drawing.Point(267, 210)
        Me.LayoutControlItemDatumVyradenia.Name = "LayoutControlItemDatumVyradenia"
        Me.LayoutControlItemDatumVyradenia.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemDatumVyradenia.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemSerioveCislo
        '
        Me.LayoutControlItemSerioveCislo.Control = Me.BTextEditSerioveCislo
        resources.ApplyResources(Me.LayoutControlItemSerioveCislo, "LayoutControlItemSerioveCislo")
        Me.LayoutControlItemSerioveCislo.Location = New System.Drawing.Point(267, 60)
        Me.LayoutControlItemSerioveCislo.Name = "LayoutControlItemSerioveCislo"
        Me.LayoutControlItemSerioveCislo.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemSerioveCislo.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemDruhPHP
        '
        Me.LayoutControlItemDruhPHP.Control = Me.BLookUpEditXnoDruhPHP
        resources.ApplyResources(Me.LayoutControlItemDruhPHP, "LayoutControlItemDruhPHP")
        Me.LayoutControlItemDruhPHP.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemDruhPHP.Name = "LayoutControlItemDruhPHP"
        Me.LayoutControlItemDruhPHP.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemDruhPHP.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemDruhPU
        '
        Me.LayoutControlItemDruhPU.Control = Me.BLookUpEditXnoDruhPU
        resources.ApplyResources(Me.LayoutControlItemDruhPU, "LayoutControlItemDruhPU")
        Me.LayoutControlItemDruhPU.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemDruhPU.Name = "LayoutControlItemDruhPU"
        Me.LayoutControlItemDruhPU.Size = New System.Drawing.Size(534, 30)
        Me.LayoutControlItemDruhPU.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditDatumVyroby
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(267, 270)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemDruhNHS
        '
        Me.LayoutControlItemDruhNHS.Control = Me.BLookUpEditXnoDruhNHS
        resources.ApplyResources(Me.LayoutControlItemDruhNHS, "LayoutControlItemDruhNHS")
        Me.LayoutControlItemDruhNHS.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemDruhNHS.Name = "LayoutControlItemDruhNHS"
        Me.LayoutControlItemDruhNHS.Size = New System.Drawing.Size(534, 30)
        Me.LayoutControlItemDruhNHS.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditCisloPolozky
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(408, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(126, 30)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItemRokTlakovejSkusky
        '
        Me.LayoutControlItemRokTlakovejSkusky.Control = Me.BTextEditRokTlakovejSkusky
        resources.ApplyResources(Me.LayoutControlItemRokTlakovejSkusky, "LayoutControlItemRokTlakovejSkusky")
        Me.LayoutControlItemRokTlakovejSkusky.Location = New System.Drawing.Point(267, 90)
        Me.LayoutControlItemRokTlakovejSkusky.Name = "LayoutControlItemRokTlakovejSkusky"
        Me.LayoutControlItemRokTlakovejSkusky.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemRokTlakovejSkusky.TextSize = New System.Drawing.Size(109, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 330)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(534, 177)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(526, 144)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.RtFpanelPoznamka
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(526, 144)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.Poruchy
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(526, 144)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPorucha1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(526, 144)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCena
        Me.LayoutControlItem10.Location = New System.Drawing.Point(267, 300)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(267, 30)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoTechnickeParametre
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(267, 240)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(267, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(198, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem1"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoDruhPHP
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem13"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoDruhPU
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem13"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BDateEditDatumVyroby
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoDruhNHS
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItemDruhPU"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(510, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditCisloPolozky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem10"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(97, 13)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.options
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(526, 144)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'UPanelGridTechnickeParametre1
        '
        Me.UPanelGridTechnickeParametre1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTechnickeParametre1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTechnickeParametre1.ChangeColumnsDict = Nothing
        Me.UPanelGridTechnickeParametre1.DataObjectType = Nothing
        Me.UPanelGridTechnickeParametre1.DataSource = Nothing
        Me.UPanelGridTechnickeParametre1.DataTypeCollection = Nothing
        Me.UPanelGridTechnickeParametre1.DC_Postfix = ""
        Me.UPanelGridTechnickeParametre1.filteringUIContext = Nothing
        Me.UPanelGridTechnickeParametre1.FormatColumnsDict = Nothing
        Me.UPanelGridTechnickeParametre1.GridID = Nothing
        Me.UPanelGridTechnickeParametre1.GridStatusBar = CType(0, Short)
        Me.UPanelGridTechnickeParametre1.IsLinqDatasource = False
        Me.UPanelGridTechnickeParametre1.jePrezeraciMod = False
        Me.UPanelGridTechnickeParametre1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTechnickeParametre1, "UPanelGridTechnickeParametre1")
        Me.UPanelGridTechnickeParametre1.MaSumary = False
        Me.UPanelGridTechnickeParametre1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTechnickeParametre1.Name = "UPanelGridTechnickeParametre1"
        Me.UPanelGridTechnickeParametre1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTechnickeParametre1.NechcemNacitavatPohlady = False
        Me.UPanelGridTechnickeParametre1.NechcemSpravuFiltrov = False
        Me.UPanelGridTechnickeParametre1.NedavatMesiacDoTextu = False
        Me.UPanelGridTechnickeParametre1.NotSaveRestore = False
        Me.UPanelGridTechnickeParametre1.oAplikaciaData = Nothing
        Me.UPanelGridTechnickeParametre1.oAplikaciaWin = Nothing
        Me.UPanelGridTechnickeParametre1.ObdobiePanelu = Nothing
        Me.UPanelGridTechnickeParametre1.Oid = ""
        Me.UPanelGridTechnickeParametre1.ParentPanel = Nothing
        Me.UPanelGridTechnickeParametre1.PivotForm = Nothing
        Me.UPanelGridTechnickeParametre1.PomObjectType = Nothing
        Me.UPanelGridTechnickeParametre1.PovolDragDropNaPaneli = False
        Me.UPanelGridTechnickeParametre1.PriamaTlac = False
        Me.UPanelGridTechnickeParametre1.QuickSearchEnabled = False
        Me.UPanelGridTechnickeParametre1.RiadkovaEditacia = False
        Me.UPanelGridTechnickeParametre1.RokVisible = False
        Me.UPanelGridTechnickeParametre1.SchovavatTooBar = False
        Me.UPanelGridTechnickeParametre1.SchovavatZalozku = False
        Me.UPanelGridTechnickeParametre1.SpravcaRozlozeni = Nothing
        Me.UPanelGridTechnickeParametre1.StlpcePostFix = Nothing
        Me.UPanelGridTechnickeParametre1.StlpcePostFixPivot = Nothing
        Me.UPanelGridTechnickeParametre1.Uow = Nothing
        Me.UPanelGridTechnickeParametre1.UseQuickSearch = True
        Me.UPanelGridTechnickeParametre1.ZakazKopia = False
        Me.UPanelGridTechnickeParametre1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridTechnickeParametre1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(526, 144)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditPolozkaZariadenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPolozkaZariadenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokTlakovejSkusky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhNHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPHP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPriestor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriestor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumZaradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypoveOznacenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumVyradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSerioveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhNHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRokTlakovejSkusky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
