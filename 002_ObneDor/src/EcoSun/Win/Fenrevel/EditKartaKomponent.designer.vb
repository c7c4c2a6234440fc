Namespace EcoSun.Win.Fenrevel
Partial Class EditKartaKomponent
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaKomponent))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridAlternativy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BCheckEditNetlacit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditStrataHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditStrataPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCistaHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHrubaHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditKategoria = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditHlavnyKomponent = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRezijna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditVykres = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZostava = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditVydajDoMinusu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditVyrobnySklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditMJ = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPevnaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaCennikova = New ObneDor.Fw.Win.bCalcEdit()
        Me.pbLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.pbSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BICBAkaCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditVyrobok = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPevnaCenaNavrhova = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHlavnyKomp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCistaHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layHrubaHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStrataPercento = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStrataHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRodic = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layRezijna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDoMinusu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNadpisOcenenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemTypCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypCeny2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPevnaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrirazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPevnaCenaNavrhova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditFixneMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNetlacit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStrataHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStrataPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCistaHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHrubaHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHlavnyKomponent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRezijna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZostava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydajDoMinusu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVyrobnySklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPevnaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaCennikova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BICBAkaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPevnaCenaNavrhova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHlavnyKomp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCistaHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHrubaHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStrataPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStrataHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRodic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRezijna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoMinusu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpisOcenenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypCeny2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPevnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPevnaCenaNavrhova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFixneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 399)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(539, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditFixneMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridAlternativy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNetlacit)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKategoria)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditStrataHmotnost)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditStrataPercento)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCistaHmotnost)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditHrubaHmotnost)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKategoria)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditHlavnyKomponent)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditRezijna)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVykres)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditZostava)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPrirazka)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVydajDoMinusu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditVyrobnySklad)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditMJ)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPocet)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPevnaCena)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCenaCennikova)
        Me.BLayoutControlMain.Controls.Add(Me.pbLookUpEditXpcSklad)
        Me.BLayoutControlMain.Controls.Add(Me.pbSearchLookUpEditKarta)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControlMain.Controls.Add(Me.BICBAkaCena)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVyrobok)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPevnaCenaNavrhova)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem4, Me.BLayoutControlItemHlavnyKomp, Me.BLayoutControlItemKategoria, Me.layCistaHmotnost, Me.layHrubaHmotnost, Me.layStrataPercento, Me.layStrataHmotnost})
        Me.BLayoutControlMain.LayoutVersion = "7"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(932, 222, 496, 536)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 375)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridAlternativy
        '
        Me.UPanelGridAlternativy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAlternativy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAlternativy.ChangeColumnsDict = Nothing
        Me.UPanelGridAlternativy.DataObjectType = Nothing
        Me.UPanelGridAlternativy.DataSource = Nothing
        Me.UPanelGridAlternativy.DataTypeCollection = Nothing
        Me.UPanelGridAlternativy.DC_Postfix = ""
        Me.UPanelGridAlternativy.ExportImport = False
        Me.UPanelGridAlternativy.filteringUIContext = Nothing
        Me.UPanelGridAlternativy.FormatColumnsDict = Nothing
        Me.UPanelGridAlternativy.GridID = Nothing
        Me.UPanelGridAlternativy.GridStatusBar = 0
        Me.UPanelGridAlternativy.IsLinqDatasource = False
        Me.UPanelGridAlternativy.jePrezeraciMod = False
        Me.UPanelGridAlternativy.KontrolovatChybneSumare = False
        Me.UPanelGridAlternativy.LinqIFSource = Nothing
        Me.UPanelGridAlternativy.Location = New System.Drawing.Point(24, 81)
        Me.UPanelGridAlternativy.MaSumary = False
        Me.UPanelGridAlternativy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAlternativy.Name = "UPanelGridAlternativy"
        Me.UPanelGridAlternativy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAlternativy.NechcemNacitavatPohlady = False
        Me.UPanelGridAlternativy.NechcemSpravuFiltrov = False
        Me.UPanelGridAlternativy.NedavatMesiacDoTextu = False
        Me.UPanelGridAlternativy.NotSaveRestore = False
        Me.UPanelGridAlternativy.oAplikaciaData = Nothing
        Me.UPanelGridAlternativy.oAplikaciaWin = Nothing
        Me.UPanelGridAlternativy.ObdobiePanelu = Nothing
        Me.UPanelGridAlternativy.Oid = ""
        Me.UPanelGridAlternativy.oStlpceHelper = Nothing
        Me.UPanelGridAlternativy.ParentPanel = Nothing
        Me.UPanelGridAlternativy.PivotForm = Nothing
        Me.UPanelGridAlternativy.PomObjectType = Nothing
        Me.UPanelGridAlternativy.PovolDragDropNaPaneli = False
        Me.UPanelGridAlternativy.PriamaTlac = False
        Me.UPanelGridAlternativy.QuickSearchEnabled = False
        Me.UPanelGridAlternativy.RiadkovaEditacia = False
        Me.UPanelGridAlternativy.RokVisible = False
        Me.UPanelGridAlternativy.SchovavatTooBar = False
        Me.UPanelGridAlternativy.SchovavatZalozku = False
        Me.UPanelGridAlternativy.Size = New System.Drawing.Size(491, 270)
        Me.UPanelGridAlternativy.SpravcaRozlozeni = Nothing
        Me.UPanelGridAlternativy.StlpcePostFix = Nothing
        Me.UPanelGridAlternativy.StlpcePostFixPivot = Nothing
        Me.UPanelGridAlternativy.TabIndex = 164
        Me.UPanelGridAlternativy.Uow = Nothing
        Me.UPanelGridAlternativy.UseQuickSearch = True
        Me.UPanelGridAlternativy.ZakazKopia = False
        Me.UPanelGridAlternativy.ZobrazitBarNadpis = True
        '
        'BCheckEditNetlacit
        '
        Me.BCheckEditNetlacit.EnterIndex = 0
        Me.BCheckEditNetlacit.EnterStop = False
        Me.BCheckEditNetlacit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNetlacit.Location = New System.Drawing.Point(446, 105)
        Me.BCheckEditNetlacit.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNetlacit.Name = "BCheckEditNetlacit"
        Me.BCheckEditNetlacit.Properties.Caption = "Netlačiť"
        Me.BCheckEditNetlacit.Size = New System.Drawing.Size(69, 20)
        Me.BCheckEditNetlacit.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNetlacit.TabIndex = 163
        '
        'BLookUpEditKategoria
        '
        Me.BLookUpEditKategoria.DajLenPrezeranie = False
        Me.BLookUpEditKategoria.EditValueObject = Nothing
        Me.BLookUpEditKategoria.EnterIndex = 0
        Me.BLookUpEditKategoria.EnterStop = False
        Me.BLookUpEditKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditKategoria.Location = New System.Drawing.Point(327, 105)
        Me.BLookUpEditKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKategoria.Name = "BLookUpEditKategoria"
        Me.BLookUpEditKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKategoria.NoUpAndDown = True
        Me.BLookUpEditKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditKategoria.Size = New System.Drawing.Size(115, 20)
        Me.BLookUpEditKategoria.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKategoria.TabIndex = 162
        Me.BLookUpEditKategoria.VypniTriBodkyTlacitka = False
        '
        'BCalcEditStrataHmotnost
        '
        Me.BCalcEditStrataHmotnost.EnterIndex = 0
        Me.BCalcEditStrataHmotnost.EnterStop = False
        Me.BCalcEditStrataHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditStrataHmotnost.Location = New System.Drawing.Point(412, 68)
        Me.BCalcEditStrataHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditStrataHmotnost.Name = "BCalcEditStrataHmotnost"
        Me.BCalcEditStrataHmotnost.NemenitDisabledColor = False
        Me.BCalcEditStrataHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditStrataHmotnost.NezobrazovatNulu = False
        Me.BCalcEditStrataHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditStrataHmotnost.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditStrataHmotnost.StyleController = Me.BLayoutControlMain
        Me.BCalcEditStrataHmotnost.TabIndex = 161
        Me.BCalcEditStrataHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditStrataPercento
        '
        Me.BCalcEditStrataPercento.EnterIndex = 0
        Me.BCalcEditStrataPercento.EnterStop = False
        Me.BCalcEditStrataPercento.HodnotaAutomatickyPamatat = False
        Me.BCalcEditStrataPercento.Location = New System.Drawing.Point(417, 68)
        Me.BCalcEditStrataPercento.MenuManager = Me.BarManagerEdit
        Me.BCalcEditStrataPercento.Name = "BCalcEditStrataPercento"
        Me.BCalcEditStrataPercento.NemenitDisabledColor = False
        Me.BCalcEditStrataPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditStrataPercento.NezobrazovatNulu = False
        Me.BCalcEditStrataPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditStrataPercento.Size = New System.Drawing.Size(88, 20)
        Me.BCalcEditStrataPercento.StyleController = Me.BLayoutControlMain
        Me.BCalcEditStrataPercento.TabIndex = 160
        Me.BCalcEditStrataPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCistaHmotnost
        '
        Me.BCalcEditCistaHmotnost.EnterIndex = 0
        Me.BCalcEditCistaHmotnost.EnterStop = False
        Me.BCalcEditCistaHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCistaHmotnost.Location = New System.Drawing.Point(455, 68)
        Me.BCalcEditCistaHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCistaHmotnost.Name = "BCalcEditCistaHmotnost"
        Me.BCalcEditCistaHmotnost.NemenitDisabledColor = False
        Me.BCalcEditCistaHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditCistaHmotnost.NezobrazovatNulu = False
        Me.BCalcEditCistaHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditCistaHmotnost.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditCistaHmotnost.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCistaHmotnost.TabIndex = 159
        Me.BCalcEditCistaHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHrubaHmotnost
        '
        Me.BCalcEditHrubaHmotnost.EnterIndex = 0
        Me.BCalcEditHrubaHmotnost.EnterStop = False
        Me.BCalcEditHrubaHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHrubaHmotnost.Location = New System.Drawing.Point(455, 68)
        Me.BCalcEditHrubaHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHrubaHmotnost.Name = "BCalcEditHrubaHmotnost"
        Me.BCalcEditHrubaHmotnost.NemenitDisabledColor = False
        Me.BCalcEditHrubaHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubaHmotnost.NezobrazovatNulu = False
        Me.BCalcEditHrubaHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditHrubaHmotnost.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditHrubaHmotnost.StyleController = Me.BLayoutControlMain
        Me.BCalcEditHrubaHmotnost.TabIndex = 158
        Me.BCalcEditHrubaHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditKategoria
        '
        Me.BTextEditKategoria.EnterIndex = 0
        Me.BTextEditKategoria.EnterStop = False
        Me.BTextEditKategoria.HodnotaAutomatickyPamatat = False
        Me.BTextEditKategoria.Location = New System.Drawing.Point(79, 164)
        Me.BTextEditKategoria.MenuManager = Me.BarManagerEdit
        Me.BTextEditKategoria.Name = "BTextEditKategoria"
        Me.BTextEditKategoria.NoUpAndDown = True
        Me.BTextEditKategoria.ReadOnlyKeepNormalColors = True
        Me.BTextEditKategoria.Size = New System.Drawing.Size(90, 20)
        Me.BTextEditKategoria.StyleController = Me.BLayoutControlMain
        Me.BTextEditKategoria.TabIndex = 157
        '
        'BCheckEditHlavnyKomponent
        '
        Me.BCheckEditHlavnyKomponent.EnterIndex = 0
        Me.BCheckEditHlavnyKomponent.EnterStop = False
        Me.BCheckEditHlavnyKomponent.HodnotaAutomatickyPamatat = False
        Me.BCheckEditHlavnyKomponent.Location = New System.Drawing.Point(298, 68)
        Me.BCheckEditHlavnyKomponent.MenuManager = Me.BarManagerEdit
        Me.BCheckEditHlavnyKomponent.Name = "BCheckEditHlavnyKomponent"
        Me.BCheckEditHlavnyKomponent.Properties.Caption = "Hlavný komponent"
        Me.BCheckEditHlavnyKomponent.Size = New System.Drawing.Size(207, 20)
        Me.BCheckEditHlavnyKomponent.StyleController = Me.BLayoutControlMain
        Me.BCheckEditHlavnyKomponent.TabIndex = 156
        '
        'BCheckEditRezijna
        '
        Me.BCheckEditRezijna.EnterIndex = 0
        Me.BCheckEditRezijna.EnterStop = False
        Me.BCheckEditRezijna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRezijna.Location = New System.Drawing.Point(246, 81)
        Me.BCheckEditRezijna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRezijna.Name = "BCheckEditRezijna"
        Me.BCheckEditRezijna.Properties.Caption = "Réžijná položka"
        Me.BCheckEditRezijna.Size = New System.Drawing.Size(269, 20)
        Me.BCheckEditRezijna.StyleController = Me.BLayoutControlMain
        Me.BCheckEditRezijna.TabIndex = 155
        '
        'BTextEditVykres
        '
        Me.BTextEditVykres.EnterIndex = 0
        Me.BTextEditVykres.EnterMoveNextControl = True
        Me.BTextEditVykres.EnterStop = False
        Me.BTextEditVykres.HodnotaAutomatickyPamatat = False
        Me.BTextEditVykres.Location = New System.Drawing.Point(79, 276)
        Me.BTextEditVykres.Name = "BTextEditVykres"
        Me.BTextEditVykres.NoUpAndDown = True
        Me.BTextEditVykres.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVykres.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykres.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykres.Size = New System.Drawing.Size(409, 20)
        Me.BTextEditVykres.StyleController = Me.BLayoutControlMain
        Me.BTextEditVykres.TabIndex = 154
        Me.BTextEditVykres.TabStop = False
        '
        'BTextEditZostava
        '
        Me.BTextEditZostava.EnterIndex = 0
        Me.BTextEditZostava.EnterMoveNextControl = True
        Me.BTextEditZostava.EnterStop = False
        Me.BTextEditZostava.HodnotaAutomatickyPamatat = False
        Me.BTextEditZostava.Location = New System.Drawing.Point(79, 252)
        Me.BTextEditZostava.Name = "BTextEditZostava"
        Me.BTextEditZostava.NoUpAndDown = True
        Me.BTextEditZostava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZostava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZostava.ReadOnlyKeepNormalColors = True
        Me.BTextEditZostava.Size = New System.Drawing.Size(409, 20)
        Me.BTextEditZostava.StyleController = Me.BLayoutControlMain
        Me.BTextEditZostava.TabIndex = 153
        Me.BTextEditZostava.TabStop = False
        '
        'BLookUpEditSkupina
        '
        Me.BLookUpEditSkupina.DajLenPrezeranie = False
        Me.BLookUpEditSkupina.DetailMember = Nothing
        Me.BLookUpEditSkupina.EditValueObject = Nothing
        Me.BLookUpEditSkupina.EnterIndex = 0
        Me.BLookUpEditSkupina.EnterMoveNextControl = True
        Me.BLookUpEditSkupina.EnterStop = False
        Me.BLookUpEditSkupina.Funkcie = Nothing
        Me.BLookUpEditSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSkupina.Location = New System.Drawing.Point(425, 174)
        Me.BLookUpEditSkupina.Name = "BLookUpEditSkupina"
        Me.BLookUpEditSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkupina.NoUpAndDown = True
        Me.BLookUpEditSkupina.ParentObject = Nothing
        Me.BLookUpEditSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditSkupina.Properties.NullText = "-"
        Me.BLookUpEditSkupina.Size = New System.Drawing.Size(80, 20)
        Me.BLookUpEditSkupina.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSkupina.TabIndex = 152
        Me.BLookUpEditSkupina.VypniEditTlacitka = False
        Me.BLookUpEditSkupina.VypniGridTlacitko = False
        Me.BLookUpEditSkupina.VypniNovy = False
        Me.BLookUpEditSkupina.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPrirazka
        '
        Me.BCalcEditPrirazka.EnterIndex = 0
        Me.BCalcEditPrirazka.EnterStop = False
        Me.BCalcEditPrirazka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka.Location = New System.Drawing.Point(106, 267)
        Me.BCalcEditPrirazka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrirazka.Name = "BCalcEditPrirazka"
        Me.BCalcEditPrirazka.NemenitDisabledColor = False
        Me.BCalcEditPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka.NezobrazovatNulu = False
        Me.BCalcEditPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditPrirazka.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditPrirazka.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPrirazka.TabIndex = 151
        Me.BCalcEditPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditVydajDoMinusu
        '
        Me.BCheckEditVydajDoMinusu.EnterIndex = 0
        Me.BCheckEditVydajDoMinusu.EnterStop = False
        Me.BCheckEditVydajDoMinusu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVydajDoMinusu.Location = New System.Drawing.Point(246, 153)
        Me.BCheckEditVydajDoMinusu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVydajDoMinusu.Name = "BCheckEditVydajDoMinusu"
        Me.BCheckEditVydajDoMinusu.Properties.Caption = "Povoliť výdaj do mínusu"
        Me.BCheckEditVydajDoMinusu.Size = New System.Drawing.Size(144, 20)
        Me.BCheckEditVydajDoMinusu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditVydajDoMinusu.TabIndex = 150
        '
        'BLookUpEditVyrobnySklad
        '
        Me.BLookUpEditVyrobnySklad.DajLenPrezeranie = False
        Me.BLookUpEditVyrobnySklad.EditValueObject = Nothing
        Me.BLookUpEditVyrobnySklad.EnterIndex = 0
        Me.BLookUpEditVyrobnySklad.EnterMoveNextControl = True
        Me.BLookUpEditVyrobnySklad.EnterStop = False
        Me.BLookUpEditVyrobnySklad.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVyrobnySklad.Location = New System.Drawing.Point(161, 187)
        Me.BLookUpEditVyrobnySklad.Name = "BLookUpEditVyrobnySklad"
        Me.BLookUpEditVyrobnySklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVyrobnySklad.NoUpAndDown = True
        Me.BLookUpEditVyrobnySklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVyrobnySklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVyrobnySklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVyrobnySklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditVyrobnySklad.Properties.NullText = "-"
        Me.BLookUpEditVyrobnySklad.Size = New System.Drawing.Size(92, 20)
        Me.BLookUpEditVyrobnySklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditVyrobnySklad.TabIndex = 149
        Me.BLookUpEditVyrobnySklad.VypniTriBodkyTlacitka = False
        '
        'BTextEditMJ
        '
        Me.BTextEditMJ.EnterIndex = 0
        Me.BTextEditMJ.EnterStop = False
        Me.BTextEditMJ.HodnotaAutomatickyPamatat = False
        Me.BTextEditMJ.Location = New System.Drawing.Point(180, 153)
        Me.BTextEditMJ.MenuManager = Me.BarManagerEdit
        Me.BTextEditMJ.Name = "BTextEditMJ"
        Me.BTextEditMJ.NoUpAndDown = True
        Me.BTextEditMJ.Properties.ReadOnly = True
        Me.BTextEditMJ.ReadOnlyKeepNormalColors = True
        Me.BTextEditMJ.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditMJ.StyleController = Me.BLayoutControlMain
        Me.BTextEditMJ.TabIndex = 148
        Me.BTextEditMJ.TabStop = False
        '
        'BCalcEditPocet
        '
        Me.BCalcEditPocet.EnterIndex = 0
        Me.BCalcEditPocet.EnterStop = False
        Me.BCalcEditPocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocet.Location = New System.Drawing.Point(106, 153)
        Me.BCalcEditPocet.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocet.Name = "BCalcEditPocet"
        Me.BCalcEditPocet.NemenitDisabledColor = False
        Me.BCalcEditPocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPocet.NezobrazovatNulu = False
        Me.BCalcEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditPocet.Size = New System.Drawing.Size(70, 20)
        Me.BCalcEditPocet.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPocet.TabIndex = 147
        Me.BCalcEditPocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPevnaCena
        '
        Me.BCalcEditPevnaCena.EnterIndex = 0
        Me.BCalcEditPevnaCena.EnterStop = False
        Me.BCalcEditPevnaCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPevnaCena.Location = New System.Drawing.Point(395, 243)
        Me.BCalcEditPevnaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPevnaCena.Name = "BCalcEditPevnaCena"
        Me.BCalcEditPevnaCena.NemenitDisabledColor = False
        Me.BCalcEditPevnaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPevnaCena.NezobrazovatNulu = False
        Me.BCalcEditPevnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditPevnaCena.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditPevnaCena.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPevnaCena.TabIndex = 146
        Me.BCalcEditPevnaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaCennikova
        '
        Me.BCalcEditCenaCennikova.EnterIndex = 0
        Me.BCalcEditCenaCennikova.EnterStop = False
        Me.BCalcEditCenaCennikova.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaCennikova.Location = New System.Drawing.Point(211, 243)
        Me.BCalcEditCenaCennikova.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaCennikova.Name = "BCalcEditCenaCennikova"
        Me.BCalcEditCenaCennikova.NemenitDisabledColor = False
        Me.BCalcEditCenaCennikova.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaCennikova.NezobrazovatNulu = False
        Me.BCalcEditCenaCennikova.Properties.ReadOnly = True
        Me.BCalcEditCenaCennikova.Size = New System.Drawing.Size(98, 20)
        Me.BCalcEditCenaCennikova.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCenaCennikova.TabIndex = 145
        Me.BCalcEditCenaCennikova.TabStop = False
        Me.BCalcEditCenaCennikova.ZobrazovatNulyZaDesCiarkou = False
        '
        'pbLookUpEditXpcSklad
        '
        Me.pbLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.pbLookUpEditXpcSklad.EditValueObject = Nothing
        Me.pbLookUpEditXpcSklad.EnterIndex = 0
        Me.pbLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.pbLookUpEditXpcSklad.EnterStop = False
        Me.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        Me.pbLookUpEditXpcSklad.Location = New System.Drawing.Point(106, 81)
        Me.pbLookUpEditXpcSklad.Name = "pbLookUpEditXpcSklad"
        Me.pbLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.pbLookUpEditXpcSklad.NoUpAndDown = True
        Me.pbLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pbLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pbLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pbLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.pbLookUpEditXpcSklad.Properties.NullText = "-"
        Me.pbLookUpEditXpcSklad.Size = New System.Drawing.Size(125, 20)
        Me.pbLookUpEditXpcSklad.StyleController = Me.BLayoutControlMain
        Me.pbLookUpEditXpcSklad.TabIndex = 9
        Me.pbLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'pbSearchLookUpEditKarta
        '
        Me.pbSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.pbSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.pbSearchLookUpEditKarta.DetailMember = Nothing
        Me.pbSearchLookUpEditKarta.EditValueObject = Nothing
        Me.pbSearchLookUpEditKarta.EnterIndex = 0
        Me.pbSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.pbSearchLookUpEditKarta.EnterStop = False
        Me.pbSearchLookUpEditKarta.Funkcie = Nothing
        Me.pbSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.pbSearchLookUpEditKarta.LinqIFSource = Nothing
        Me.pbSearchLookUpEditKarta.Location = New System.Drawing.Point(106, 105)
        Me.pbSearchLookUpEditKarta.Name = "pbSearchLookUpEditKarta"
        Me.pbSearchLookUpEditKarta.NoUpAndDown = True
        Me.pbSearchLookUpEditKarta.OknoZVonka = False
        Me.pbSearchLookUpEditKarta.ParentObject = Nothing
        Me.pbSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pbSearchLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pbSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pbSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.pbSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.pbSearchLookUpEditKarta.Properties.NullText = ""
        Me.pbSearchLookUpEditKarta.Properties.PopupView = Me.GridView1
        Me.pbSearchLookUpEditKarta.Size = New System.Drawing.Size(125, 20)
        Me.pbSearchLookUpEditKarta.StyleController = Me.BLayoutControlMain
        Me.pbSearchLookUpEditKarta.TabIndex = 144
        Me.pbSearchLookUpEditKarta.View = Nothing
        Me.pbSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.pbSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.pbSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(106, 129)
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(409, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControlMain
        Me.BTextEdit1.TabIndex = 134
        Me.BTextEdit1.TabStop = False
        '
        'BICBAkaCena
        '
        Me.BICBAkaCena.EditValue = ""
        Me.BICBAkaCena.EnterIndex = 0
        Me.BICBAkaCena.EnterMoveNextControl = True
        Me.BICBAkaCena.EnterStop = False
        Me.BICBAkaCena.HodnotaAutomatickyPamatat = True
        Me.BICBAkaCena.Location = New System.Drawing.Point(106, 243)
        Me.BICBAkaCena.Name = "BICBAkaCena"
        Me.BICBAkaCena.NoUpAndDown = True
        Me.BICBAkaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BICBAkaCena.Properties.NullText = "-"
        Me.BICBAkaCena.Size = New System.Drawing.Size(101, 20)
        Me.BICBAkaCena.StyleController = Me.BLayoutControlMain
        Me.BICBAkaCena.TabIndex = 92
        Me.BICBAkaCena.ToolTip = "Číselník - F3"
        '
        'BTextEditVyrobok
        '
        Me.BTextEditVyrobok.EnterIndex = 0
        Me.BTextEditVyrobok.EnterMoveNextControl = True
        Me.BTextEditVyrobok.EnterStop = False
        Me.BTextEditVyrobok.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobok.Location = New System.Drawing.Point(94, 12)
        Me.BTextEditVyrobok.Name = "BTextEditVyrobok"
        Me.BTextEditVyrobok.NoUpAndDown = True
        Me.BTextEditVyrobok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobok.Properties.ReadOnly = True
        Me.BTextEditVyrobok.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobok.Size = New System.Drawing.Size(433, 20)
        Me.BTextEditVyrobok.StyleController = Me.BLayoutControlMain
        Me.BTextEditVyrobok.TabIndex = 134
        Me.BTextEditVyrobok.TabStop = False
        '
        'BCalcEditPevnaCenaNavrhova
        '
        Me.BCalcEditPevnaCenaNavrhova.EnterIndex = 0
        Me.BCalcEditPevnaCenaNavrhova.EnterStop = False
        Me.BCalcEditPevnaCenaNavrhova.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPevnaCenaNavrhova.Location = New System.Drawing.Point(395, 267)
        Me.BCalcEditPevnaCenaNavrhova.Name = "BCalcEditPevnaCenaNavrhova"
        Me.BCalcEditPevnaCenaNavrhova.NemenitDisabledColor = False
        Me.BCalcEditPevnaCenaNavrhova.NezobrazovatKalkulacku = True
        Me.BCalcEditPevnaCenaNavrhova.NezobrazovatNulu = False
        Me.BCalcEditPevnaCenaNavrhova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditPevnaCenaNavrhova.Size = New System.Drawing.Size(120, 20)
        Me.BCalcEditPevnaCenaNavrhova.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPevnaCenaNavrhova.TabIndex = 146
        Me.BCalcEditPevnaCenaNavrhova.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditZostava
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 276)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(480, 24)
        Me.BLayoutControlItem5.Text = "Zostava"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditVykres
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 276)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(480, 24)
        Me.BLayoutControlItem6.Text = "Výkres"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditSkupina
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(346, 162)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(151, 24)
        Me.BLayoutControlItem4.Text = "Skupina"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItemHlavnyKomp
        '
        Me.BLayoutControlItemHlavnyKomp.Control = Me.BCheckEditHlavnyKomponent
        Me.BLayoutControlItemHlavnyKomp.CustomizationFormText = "Hlavny Komponent"
        Me.BLayoutControlItemHlavnyKomp.Location = New System.Drawing.Point(286, 56)
        Me.BLayoutControlItemHlavnyKomp.Name = "BLayoutControlItemHlavnyKomp"
        Me.BLayoutControlItemHlavnyKomp.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemHlavnyKomp.TextVisible = False
        '
        'BLayoutControlItemKategoria
        '
        Me.BLayoutControlItemKategoria.Control = Me.BTextEditKategoria
        Me.BLayoutControlItemKategoria.Location = New System.Drawing.Point(0, 152)
        Me.BLayoutControlItemKategoria.Name = "BLayoutControlItemKategoria"
        Me.BLayoutControlItemKategoria.Size = New System.Drawing.Size(161, 24)
        Me.BLayoutControlItemKategoria.Text = "Kategória"
        Me.BLayoutControlItemKategoria.TextSize = New System.Drawing.Size(50, 20)
        '
        'layCistaHmotnost
        '
        Me.layCistaHmotnost.Control = Me.BCalcEditCistaHmotnost
        Me.layCistaHmotnost.Location = New System.Drawing.Point(356, 56)
        Me.layCistaHmotnost.Name = "layCistaHmotnost"
        Me.layCistaHmotnost.Size = New System.Drawing.Size(141, 48)
        Me.layCistaHmotnost.Text = "Čistá hmotnosť g"
        Me.layCistaHmotnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCistaHmotnost.TextSize = New System.Drawing.Size(82, 13)
        Me.layCistaHmotnost.TextToControlDistance = 5
        '
        'layHrubaHmotnost
        '
        Me.layHrubaHmotnost.Control = Me.BCalcEditHrubaHmotnost
        Me.layHrubaHmotnost.Location = New System.Drawing.Point(351, 56)
        Me.layHrubaHmotnost.Name = "layHrubaHmotnost"
        Me.layHrubaHmotnost.Size = New System.Drawing.Size(146, 48)
        Me.layHrubaHmotnost.Text = "Hrubá hmotnosť g"
        Me.layHrubaHmotnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layHrubaHmotnost.TextSize = New System.Drawing.Size(87, 13)
        Me.layHrubaHmotnost.TextToControlDistance = 5
        '
        'layStrataPercento
        '
        Me.layStrataPercento.Control = Me.BCalcEditStrataPercento
        Me.layStrataPercento.CustomizationFormText = "Strata %"
        Me.layStrataPercento.Location = New System.Drawing.Point(356, 56)
        Me.layStrataPercento.Name = "layStrataPercento"
        Me.layStrataPercento.Size = New System.Drawing.Size(141, 48)
        Me.layStrataPercento.Text = "Strata %"
        Me.layStrataPercento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layStrataPercento.TextSize = New System.Drawing.Size(44, 13)
        Me.layStrataPercento.TextToControlDistance = 5
        '
        'layStrataHmotnost
        '
        Me.layStrataHmotnost.Control = Me.BCalcEditStrataHmotnost
        Me.layStrataHmotnost.CustomizationFormText = "Strata g"
        Me.layStrataHmotnost.Location = New System.Drawing.Point(356, 56)
        Me.layStrataHmotnost.Name = "layStrataHmotnost"
        Me.layStrataHmotnost.Size = New System.Drawing.Size(141, 48)
        Me.layStrataHmotnost.Text = "Strata g"
        Me.layStrataHmotnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layStrataHmotnost.TextSize = New System.Drawing.Size(39, 13)
        Me.layStrataHmotnost.TextToControlDistance = 5
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRodic, Me.EmptySpaceItem6, Me.BTabbedGroup1})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(539, 375)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemRodic
        '
        Me.LayoutControlItemRodic.Control = Me.BTextEditVyrobok
        Me.LayoutControlItemRodic.CustomizationFormText = "Názov"
        Me.LayoutControlItemRodic.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemRodic.Name = "LayoutControlItemRodic"
        Me.LayoutControlItemRodic.Size = New System.Drawing.Size(519, 24)
        Me.LayoutControlItemRodic.Text = "Výrobok"
        Me.LayoutControlItemRodic.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(519, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem8"
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 34)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(519, 321)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.layRezijna, Me.LayoutControlItem6, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.BLayoutControlItemDoMinusu, Me.EmptySpaceItem12, Me.LayoutControlItem7, Me.BLayoutControlItemSkladVyroby, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem8, Me.SimpleLabelItemNadpisOcenenie, Me.LayoutControlItemTypCeny, Me.LayoutControlItemTypCeny2, Me.LayoutControlItemPevnaCena, Me.BLayoutControlItemPrirazka, Me.EmptySpaceItem5, Me.LayoutControlItemPevnaCenaNavrhova, Me.EmptySpaceItem1, Me.BLayoutControlItem7})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(552, 274)
        Me.BLayoutControlGroup1.Text = "Komponent"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pbLookUpEditXpcSklad
        Me.LayoutControlItem4.CustomizationFormText = "Sklad"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem4.Text = "Sklad mat."
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(211, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 24)
        '
        'layRezijna
        '
        Me.layRezijna.Control = Me.BCheckEditRezijna
        Me.layRezijna.Location = New System.Drawing.Point(222, 0)
        Me.layRezijna.Name = "layRezijna"
        Me.layRezijna.Size = New System.Drawing.Size(273, 24)
        Me.layRezijna.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pbSearchLookUpEditKarta
        Me.LayoutControlItem6.CustomizationFormText = "Karta"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem6.Text = "Karta"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(211, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditKategoria
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(221, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(201, 24)
        Me.BLayoutControlItem1.Text = "Kategória na CP"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(77, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditNetlacit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(422, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(73, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditPocet
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem5.Text = "Množstvo"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEdit1
        Me.LayoutControlItem1.CustomizationFormText = "Názov"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(495, 24)
        Me.LayoutControlItem1.Text = "Názov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(77, 13)
        '
        'BLayoutControlItemDoMinusu
        '
        Me.BLayoutControlItemDoMinusu.Control = Me.BCheckEditVydajDoMinusu
        Me.BLayoutControlItemDoMinusu.Location = New System.Drawing.Point(222, 72)
        Me.BLayoutControlItemDoMinusu.Name = "BLayoutControlItemDoMinusu"
        Me.BLayoutControlItemDoMinusu.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItemDoMinusu.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(212, 72)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditMJ
        Me.LayoutControlItem7.Location = New System.Drawing.Point(156, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(56, 24)
        Me.LayoutControlItem7.Text = "MJ"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemSkladVyroby
        '
        Me.BLayoutControlItemSkladVyroby.Control = Me.BLookUpEditVyrobnySklad
        Me.BLayoutControlItemSkladVyroby.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemSkladVyroby.Name = "BLayoutControlItemSkladVyroby"
        Me.BLayoutControlItemSkladVyroby.Size = New System.Drawing.Size(233, 24)
        Me.BLayoutControlItemSkladVyroby.Text = "Sklad nedokončenej výroby"
        Me.BLayoutControlItemSkladVyroby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSkladVyroby.TextSize = New System.Drawing.Size(132, 13)
        Me.BLayoutControlItemSkladVyroby.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(233, 106)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(262, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(495, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(495, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemNadpisOcenenie
        '
        Me.SimpleLabelItemNadpisOcenenie.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNadpisOcenenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNadpisOcenenie.Location = New System.Drawing.Point(0, 140)
        Me.SimpleLabelItemNadpisOcenenie.Name = "SimpleLabelItemNadpisOcenenie"
        Me.SimpleLabelItemNadpisOcenenie.Size = New System.Drawing.Size(495, 22)
        Me.SimpleLabelItemNadpisOcenenie.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        Me.SimpleLabelItemNadpisOcenenie.Text = "Pri ocenení výrobku / sady použiť cenu"
        Me.SimpleLabelItemNadpisOcenenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemNadpisOcenenie.TextSize = New System.Drawing.Size(221, 13)
        '
        'LayoutControlItemTypCeny
        '
        Me.LayoutControlItemTypCeny.Control = Me.BICBAkaCena
        Me.LayoutControlItemTypCeny.CustomizationFormText = "Cena pri pohybe"
        Me.LayoutControlItemTypCeny.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItemTypCeny.Name = "LayoutControlItemTypCeny"
        Me.LayoutControlItemTypCeny.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItemTypCeny.Text = "Typ ceny"
        Me.LayoutControlItemTypCeny.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemTypCeny.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItemTypCeny2
        '
        Me.LayoutControlItemTypCeny2.Control = Me.BCalcEditCenaCennikova
        Me.LayoutControlItemTypCeny2.Location = New System.Drawing.Point(187, 162)
        Me.LayoutControlItemTypCeny2.Name = "LayoutControlItemTypCeny2"
        Me.LayoutControlItemTypCeny2.Size = New System.Drawing.Size(102, 24)
        Me.LayoutControlItemTypCeny2.Text = "Cenníková"
        Me.LayoutControlItemTypCeny2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemTypCeny2.TextVisible = False
        '
        'LayoutControlItemPevnaCena
        '
        Me.LayoutControlItemPevnaCena.Control = Me.BCalcEditPevnaCena
        Me.LayoutControlItemPevnaCena.Location = New System.Drawing.Point(289, 162)
        Me.LayoutControlItemPevnaCena.Name = "LayoutControlItemPevnaCena"
        Me.LayoutControlItemPevnaCena.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemPevnaCena.Text = "Pevná cena"
        Me.LayoutControlItemPevnaCena.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemPevnaCena.TextSize = New System.Drawing.Size(77, 13)
        '
        'BLayoutControlItemPrirazka
        '
        Me.BLayoutControlItemPrirazka.Control = Me.BCalcEditPrirazka
        Me.BLayoutControlItemPrirazka.Location = New System.Drawing.Point(0, 186)
        Me.BLayoutControlItemPrirazka.Name = "BLayoutControlItemPrirazka"
        Me.BLayoutControlItemPrirazka.Size = New System.Drawing.Size(187, 24)
        Me.BLayoutControlItemPrirazka.Text = "Prirážka %"
        Me.BLayoutControlItemPrirazka.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(187, 186)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(102, 24)
        '
        'LayoutControlItemPevnaCenaNavrhova
        '
        Me.LayoutControlItemPevnaCenaNavrhova.Control = Me.BCalcEditPevnaCenaNavrhova
        Me.LayoutControlItemPevnaCenaNavrhova.CustomizationFormText = "Pevná cena"
        Me.LayoutControlItemPevnaCenaNavrhova.Location = New System.Drawing.Point(289, 186)
        Me.LayoutControlItemPevnaCenaNavrhova.Name = "LayoutControlItemPevnaCenaNavrhova"
        Me.LayoutControlItemPevnaCenaNavrhova.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemPevnaCenaNavrhova.Text = "Návrh.cena"
        Me.LayoutControlItemPevnaCenaNavrhova.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemPevnaCenaNavrhova.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(495, 64)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(495, 274)
        Me.BLayoutControlGroup2.Text = "Alternatívy"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridAlternativy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(495, 274)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BCheckEditFixneMnozstvo
        '
        Me.BCheckEditFixneMnozstvo.EnterIndex = 0
        Me.BCheckEditFixneMnozstvo.EnterStop = False
        Me.BCheckEditFixneMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFixneMnozstvo.Location = New System.Drawing.Point(394, 153)
        Me.BCheckEditFixneMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFixneMnozstvo.Name = "BCheckEditFixneMnozstvo"
        Me.BCheckEditFixneMnozstvo.Properties.Caption = "Fixné množstvo"
        Me.BCheckEditFixneMnozstvo.Size = New System.Drawing.Size(121, 20)
        Me.BCheckEditFixneMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCheckEditFixneMnozstvo.TabIndex = 165
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditFixneMnozstvo
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(370, 72)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(125, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'EditKartaKomponent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 443)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditKartaKomponent"
        Me.Text = "Komponent"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNetlacit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStrataHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStrataPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCistaHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubaHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHlavnyKomponent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRezijna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZostava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydajDoMinusu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVyrobnySklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPevnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaCennikova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BICBAkaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPevnaCenaNavrhova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHlavnyKomp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCistaHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layHrubaHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStrataPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStrataHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRodic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRezijna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoMinusu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpisOcenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypCeny2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPevnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPevnaCenaNavrhova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFixneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
