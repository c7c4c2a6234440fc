Namespace EcoSun.Win.Fenrevel
Partial Class EditUkolovyListok
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUkolovyListok))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridRozpisZlych = New ObneDor.Fw.Win.uPanelGrid()
        Me.BGridLookUpEditPracPomer = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGroupControlHusler = New ObneDor.Fw.Win.bGroupControl()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditCenaHusler = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinutyHusler = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.CalcEditMnozstvoHusler = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditNormoEura = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoMinuty = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditPoradoveCislo = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditPlanJednCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlanPriprCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkovyCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditJednotkovyCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCena = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditVyrobnyPrikaz = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEditPracovnik = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditZakazka = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditVyrobok = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditStredisko = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BTextEditCasPrestoje = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNorma = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyOprava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyZle = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyOK = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditOperacia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BImageComboBoxEditTypZmeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditZmena = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCasZmena = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRezia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCenaSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemCasZmena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCasPrestoje = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKusyOprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKusyZle = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZmena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypZmeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoradoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupPracovnik = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemStredisko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPracovnik = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPracovnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCislo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupVykon = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemVyrobnyPrikaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOperacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKusyDobre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTrvanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPlanPriprCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPlanJednCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layJednotkovyCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCelkovyCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPlanovanyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditPlanovanaOperacia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditPlanovanyPracovnik = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPlanovanePoradie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPoznamkaVP = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridLookUpEditPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGroupControlHusler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BGroupControlHusler.SuspendLayout()
        CType(Me.BCalcEditCenaHusler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinutyHusler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditMnozstvoHusler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlanJednCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlanPriprCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkovyCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditJednotkovyCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobnyPrikaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasPrestoje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyOprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyZle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyOK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRezia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCenaSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCasZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCasPrestoje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKusyOprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKusyZle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypZmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVykon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKusyDobre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrvanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlanPriprCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlanJednCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layJednotkovyCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCelkovyCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlanovanyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlanovanyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPlanovanaOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPlanovanyPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlanovanePoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamkaVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 412)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(672, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPoznamkaVP)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPlanovanePoradie)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPlanovanyPracovnik)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPlanovanaOperacia)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlanovanyDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPracPomer)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridRozpisZlych)
        Me.BLayoutControlMain.Controls.Add(Me.BGroupControlHusler)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPoradoveCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPlanJednCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPlanPriprCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCelkovyCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditJednotkovyCas)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCena)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobnyPrikaz)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPracovnik)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditZakazka)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobok)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditStredisko)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasPrestoje)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNorma)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditTrvanie)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusyOprava)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusyZle)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusyOK)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditOperacia)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTypZmeny)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditZmena)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasZmena)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditRezia)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCenaSpolu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCasZmena, Me.LayoutControlItemCasPrestoje, Me.LayoutControlItemKusyOprava, Me.LayoutControlItemKusyZle, Me.LayoutControlItemZmena, Me.LayoutControlItemTypZmeny, Me.BLayoutControlItemPoradoveCislo, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(792, 232, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(672, 388)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridRozpisZlych
        '
        Me.UPanelGridRozpisZlych.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRozpisZlych.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRozpisZlych.ChangeColumnsDict = Nothing
        Me.UPanelGridRozpisZlych.DataObjectType = Nothing
        Me.UPanelGridRozpisZlych.DataSource = Nothing
        Me.UPanelGridRozpisZlych.DataTypeCollection = Nothing
        Me.UPanelGridRozpisZlych.DC_Postfix = ""
        Me.UPanelGridRozpisZlych.ExportImport = False
        Me.UPanelGridRozpisZlych.filteringUIContext = Nothing
        Me.UPanelGridRozpisZlych.FormatColumnsDict = Nothing
        Me.UPanelGridRozpisZlych.GridID = Nothing
        Me.UPanelGridRozpisZlych.GridStatusBar = 0
        Me.UPanelGridRozpisZlych.IsLinqDatasource = False
        Me.UPanelGridRozpisZlych.jePrezeraciMod = False
        Me.UPanelGridRozpisZlych.KontrolovatChybneSumare = False
        Me.UPanelGridRozpisZlych.LinqIFSource = Nothing
        Me.UPanelGridRozpisZlych.Location = New System.Drawing.Point(24, 151)
        Me.UPanelGridRozpisZlych.MaSumary = False
        Me.UPanelGridRozpisZlych.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRozpisZlych.Name = "UPanelGridRozpisZlych"
        Me.UPanelGridRozpisZlych.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRozpisZlych.NechcemNacitavatPohlady = False
        Me.UPanelGridRozpisZlych.NechcemSpravuFiltrov = False
        Me.UPanelGridRozpisZlych.NedavatMesiacDoTextu = False
        Me.UPanelGridRozpisZlych.NotSaveRestore = False
        Me.UPanelGridRozpisZlych.oAplikaciaData = Nothing
        Me.UPanelGridRozpisZlych.oAplikaciaWin = Nothing
        Me.UPanelGridRozpisZlych.ObdobiePanelu = Nothing
        Me.UPanelGridRozpisZlych.Oid = ""
        Me.UPanelGridRozpisZlych.oStlpceHelper = Nothing
        Me.UPanelGridRozpisZlych.ParentPanel = Nothing
        Me.UPanelGridRozpisZlych.PivotForm = Nothing
        Me.UPanelGridRozpisZlych.PomObjectType = Nothing
        Me.UPanelGridRozpisZlych.PovolDragDropNaPaneli = False
        Me.UPanelGridRozpisZlych.PriamaTlac = False
        Me.UPanelGridRozpisZlych.QuickSearchEnabled = False
        Me.UPanelGridRozpisZlych.RiadkovaEditacia = False
        Me.UPanelGridRozpisZlych.RokVisible = False
        Me.UPanelGridRozpisZlych.SchovavatTooBar = False
        Me.UPanelGridRozpisZlych.SchovavatZalozku = False
        Me.UPanelGridRozpisZlych.Size = New System.Drawing.Size(612, 201)
        Me.UPanelGridRozpisZlych.SpravcaRozlozeni = Nothing
        Me.UPanelGridRozpisZlych.StlpcePostFix = Nothing
        Me.UPanelGridRozpisZlych.StlpcePostFixPivot = Nothing
        Me.UPanelGridRozpisZlych.TabIndex = 34
        Me.UPanelGridRozpisZlych.Uow = Nothing
        Me.UPanelGridRozpisZlych.UseQuickSearch = True
        Me.UPanelGridRozpisZlych.ZakazKopia = False
        Me.UPanelGridRozpisZlych.ZobrazitBarNadpis = True
        '
        'BGridLookUpEditPracPomer
        '
        Me.BGridLookUpEditPracPomer.CriteriaIgnorovat = False
        Me.BGridLookUpEditPracPomer.DajLenPrezeranie = False
        Me.BGridLookUpEditPracPomer.EditValueObject = Nothing
        Me.BGridLookUpEditPracPomer.EnterIndex = 0
        Me.BGridLookUpEditPracPomer.EnterMoveNextControl = True
        Me.BGridLookUpEditPracPomer.EnterStop = False
        Me.BGridLookUpEditPracPomer.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditPracPomer.Location = New System.Drawing.Point(91, 92)
        Me.BGridLookUpEditPracPomer.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPracPomer.Name = "BGridLookUpEditPracPomer"
        Me.BGridLookUpEditPracPomer.NoUpAndDown = True
        Me.BGridLookUpEditPracPomer.OknoZVonka = False
        Me.BGridLookUpEditPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPracPomer.Properties.NullText = "-"
        Me.BGridLookUpEditPracPomer.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditPracPomer.Size = New System.Drawing.Size(234, 20)
        Me.BGridLookUpEditPracPomer.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditPracPomer.TabIndex = 33
        Me.BGridLookUpEditPracPomer.VypniTriBodkyTlacitka = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGroupControlHusler
        '
        Me.BGroupControlHusler.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BGroupControlHusler.Controls.Add(Me.BLabel4)
        Me.BGroupControlHusler.Controls.Add(Me.BLabel5)
        Me.BGroupControlHusler.Controls.Add(Me.BCalcEditCenaHusler)
        Me.BGroupControlHusler.Controls.Add(Me.BCalcEditMinutyHusler)
        Me.BGroupControlHusler.Controls.Add(Me.BLabel3)
        Me.BGroupControlHusler.Controls.Add(Me.CalcEditMnozstvoHusler)
        Me.BGroupControlHusler.Controls.Add(Me.BLabel2)
        Me.BGroupControlHusler.Controls.Add(Me.BLabel1)
        Me.BGroupControlHusler.Controls.Add(Me.BCalcEditNormoEura)
        Me.BGroupControlHusler.Controls.Add(Me.BCalcEditNormoMinuty)
        Me.BGroupControlHusler.Location = New System.Drawing.Point(24, 281)
        Me.BGroupControlHusler.Name = "BGroupControlHusler"
        Me.BGroupControlHusler.ShowCaption = False
        Me.BGroupControlHusler.Size = New System.Drawing.Size(612, 71)
        Me.BGroupControlHusler.TabIndex = 32
        Me.BGroupControlHusler.Text = "BGroupControl1"
        '
        'BLabel4
        '
        Me.BLabel4.Location = New System.Drawing.Point(290, 32)
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel4.Size = New System.Drawing.Size(41, 17)
        Me.BLabel4.TabIndex = 9
        Me.BLabel4.Text = "Cena"
        '
        'BLabel5
        '
        Me.BLabel5.Location = New System.Drawing.Point(290, 7)
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel5.Size = New System.Drawing.Size(41, 19)
        Me.BLabel5.TabIndex = 8
        Me.BLabel5.Text = "Minúty"
        '
        'BCalcEditCenaHusler
        '
        Me.BCalcEditCenaHusler.EnterIndex = 0
        Me.BCalcEditCenaHusler.EnterStop = False
        Me.BCalcEditCenaHusler.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaHusler.Location = New System.Drawing.Point(336, 31)
        Me.BCalcEditCenaHusler.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaHusler.Name = "BCalcEditCenaHusler"
        Me.BCalcEditCenaHusler.NemenitDisabledColor = False
        Me.BCalcEditCenaHusler.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaHusler.NezobrazovatNulu = False
        Me.BCalcEditCenaHusler.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaHusler.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditCenaHusler.TabIndex = 7
        Me.BCalcEditCenaHusler.TabStop = False
        Me.BCalcEditCenaHusler.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinutyHusler
        '
        Me.BCalcEditMinutyHusler.EnterIndex = 0
        Me.BCalcEditMinutyHusler.EnterStop = False
        Me.BCalcEditMinutyHusler.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMinutyHusler.Location = New System.Drawing.Point(336, 6)
        Me.BCalcEditMinutyHusler.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMinutyHusler.Name = "BCalcEditMinutyHusler"
        Me.BCalcEditMinutyHusler.NemenitDisabledColor = False
        Me.BCalcEditMinutyHusler.NezobrazovatKalkulacku = True
        Me.BCalcEditMinutyHusler.NezobrazovatNulu = False
        Me.BCalcEditMinutyHusler.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMinutyHusler.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditMinutyHusler.TabIndex = 6
        Me.BCalcEditMinutyHusler.TabStop = False
        Me.BCalcEditMinutyHusler.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(177, 7)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(78, 17)
        Me.BLabel3.TabIndex = 5
        Me.BLabel3.Text = "Množstvo"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CalcEditMnozstvoHusler
        '
        Me.CalcEditMnozstvoHusler.EnterIndex = 0
        Me.CalcEditMnozstvoHusler.EnterStop = False
        Me.CalcEditMnozstvoHusler.HodnotaAutomatickyPamatat = False
        Me.CalcEditMnozstvoHusler.Location = New System.Drawing.Point(180, 29)
        Me.CalcEditMnozstvoHusler.MenuManager = Me.BarManagerEdit
        Me.CalcEditMnozstvoHusler.Name = "CalcEditMnozstvoHusler"
        Me.CalcEditMnozstvoHusler.NemenitDisabledColor = False
        Me.CalcEditMnozstvoHusler.NezobrazovatKalkulacku = True
        Me.CalcEditMnozstvoHusler.NezobrazovatNulu = False
        Me.CalcEditMnozstvoHusler.Size = New System.Drawing.Size(75, 20)
        Me.CalcEditMnozstvoHusler.TabIndex = 4
        Me.CalcEditMnozstvoHusler.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(-1, 32)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(73, 17)
        Me.BLabel2.TabIndex = 3
        Me.BLabel2.Text = "Normo eurá"
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(-1, 7)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(73, 19)
        Me.BLabel1.TabIndex = 2
        Me.BLabel1.Text = "Normo minúty"
        '
        'BCalcEditNormoEura
        '
        Me.BCalcEditNormoEura.Enabled = False
        Me.BCalcEditNormoEura.EnterIndex = 0
        Me.BCalcEditNormoEura.EnterStop = False
        Me.BCalcEditNormoEura.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoEura.Location = New System.Drawing.Point(79, 29)
        Me.BCalcEditNormoEura.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoEura.Name = "BCalcEditNormoEura"
        Me.BCalcEditNormoEura.NemenitDisabledColor = False
        Me.BCalcEditNormoEura.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoEura.NezobrazovatNulu = False
        Me.BCalcEditNormoEura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoEura.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditNormoEura.TabIndex = 1
        Me.BCalcEditNormoEura.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoMinuty
        '
        Me.BCalcEditNormoMinuty.Enabled = False
        Me.BCalcEditNormoMinuty.EnterIndex = 0
        Me.BCalcEditNormoMinuty.EnterStop = False
        Me.BCalcEditNormoMinuty.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMinuty.Location = New System.Drawing.Point(79, 4)
        Me.BCalcEditNormoMinuty.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMinuty.Name = "BCalcEditNormoMinuty"
        Me.BCalcEditNormoMinuty.NemenitDisabledColor = False
        Me.BCalcEditNormoMinuty.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMinuty.NezobrazovatNulu = False
        Me.BCalcEditNormoMinuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoMinuty.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditNormoMinuty.TabIndex = 0
        Me.BCalcEditNormoMinuty.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditPoradoveCislo
        '
        Me.BSpinEditPoradoveCislo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPoradoveCislo.Location = New System.Drawing.Point(569, 44)
        Me.BSpinEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPoradoveCislo.Name = "BSpinEditPoradoveCislo"
        Me.BSpinEditPoradoveCislo.NoUpAndDown = True
        Me.BSpinEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPoradoveCislo.Size = New System.Drawing.Size(50, 20)
        Me.BSpinEditPoradoveCislo.StyleController = Me.BLayoutControlMain
        Me.BSpinEditPoradoveCislo.TabIndex = 31
        '
        'BCalcEditPlanJednCas
        '
        Me.BCalcEditPlanJednCas.Enabled = False
        Me.BCalcEditPlanJednCas.EnterIndex = 0
        Me.BCalcEditPlanJednCas.EnterStop = False
        Me.BCalcEditPlanJednCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanJednCas.Location = New System.Drawing.Point(572, 199)
        Me.BCalcEditPlanJednCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlanJednCas.Name = "BCalcEditPlanJednCas"
        Me.BCalcEditPlanJednCas.NemenitDisabledColor = False
        Me.BCalcEditPlanJednCas.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanJednCas.NezobrazovatNulu = False
        Me.BCalcEditPlanJednCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanJednCas.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditPlanJednCas.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPlanJednCas.TabIndex = 30
        Me.BCalcEditPlanJednCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlanPriprCas
        '
        Me.BCalcEditPlanPriprCas.Enabled = False
        Me.BCalcEditPlanPriprCas.EnterIndex = 0
        Me.BCalcEditPlanPriprCas.EnterStop = False
        Me.BCalcEditPlanPriprCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanPriprCas.Location = New System.Drawing.Point(416, 199)
        Me.BCalcEditPlanPriprCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlanPriprCas.Name = "BCalcEditPlanPriprCas"
        Me.BCalcEditPlanPriprCas.NemenitDisabledColor = False
        Me.BCalcEditPlanPriprCas.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanPriprCas.NezobrazovatNulu = False
        Me.BCalcEditPlanPriprCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanPriprCas.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditPlanPriprCas.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPlanPriprCas.TabIndex = 29
        Me.BCalcEditPlanPriprCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkovyCas
        '
        Me.BCalcEditCelkovyCas.EnterIndex = 0
        Me.BCalcEditCelkovyCas.EnterStop = False
        Me.BCalcEditCelkovyCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkovyCas.Location = New System.Drawing.Point(572, 223)
        Me.BCalcEditCelkovyCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCelkovyCas.Name = "BCalcEditCelkovyCas"
        Me.BCalcEditCelkovyCas.NemenitDisabledColor = False
        Me.BCalcEditCelkovyCas.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkovyCas.NezobrazovatNulu = False
        Me.BCalcEditCelkovyCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCelkovyCas.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditCelkovyCas.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCelkovyCas.TabIndex = 28
        Me.BCalcEditCelkovyCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditJednotkovyCas
        '
        Me.BCalcEditJednotkovyCas.EnterIndex = 40
        Me.BCalcEditJednotkovyCas.EnterStop = True
        Me.BCalcEditJednotkovyCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditJednotkovyCas.Location = New System.Drawing.Point(416, 223)
        Me.BCalcEditJednotkovyCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditJednotkovyCas.Name = "BCalcEditJednotkovyCas"
        Me.BCalcEditJednotkovyCas.NemenitDisabledColor = False
        Me.BCalcEditJednotkovyCas.NezobrazovatKalkulacku = True
        Me.BCalcEditJednotkovyCas.NezobrazovatNulu = False
        Me.BCalcEditJednotkovyCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditJednotkovyCas.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditJednotkovyCas.StyleController = Me.BLayoutControlMain
        Me.BCalcEditJednotkovyCas.TabIndex = 27
        Me.BCalcEditJednotkovyCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCena
        '
        Me.BTextEditCena.EnterIndex = 0
        Me.BTextEditCena.EnterStop = False
        Me.BTextEditCena.HodnotaAutomatickyPamatat = False
        Me.BTextEditCena.Location = New System.Drawing.Point(103, 257)
        Me.BTextEditCena.MenuManager = Me.BarManagerEdit
        Me.BTextEditCena.Name = "BTextEditCena"
        Me.BTextEditCena.NoUpAndDown = True
        Me.BTextEditCena.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCena.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCena.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditCena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCena.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditCena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCena.Properties.ReadOnly = True
        Me.BTextEditCena.ReadOnlyKeepNormalColors = True
        Me.BTextEditCena.Size = New System.Drawing.Size(64, 20)
        Me.BTextEditCena.StyleController = Me.BLayoutControlMain
        Me.BTextEditCena.TabIndex = 26
        Me.BTextEditCena.TabStop = False
        '
        'BGridLookUpEditVyrobnyPrikaz
        '
        Me.BGridLookUpEditVyrobnyPrikaz.EditValueObject = Nothing
        Me.BGridLookUpEditVyrobnyPrikaz.EnterIndex = 0
        Me.BGridLookUpEditVyrobnyPrikaz.EnterStop = False
        Me.BGridLookUpEditVyrobnyPrikaz.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditVyrobnyPrikaz.Location = New System.Drawing.Point(103, 151)
        Me.BGridLookUpEditVyrobnyPrikaz.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobnyPrikaz.Name = "BGridLookUpEditVyrobnyPrikaz"
        Me.BGridLookUpEditVyrobnyPrikaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobnyPrikaz.NoUpAndDown = True
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobnyPrikaz.Size = New System.Drawing.Size(220, 20)
        Me.BGridLookUpEditVyrobnyPrikaz.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVyrobnyPrikaz.TabIndex = 25
        Me.BGridLookUpEditVyrobnyPrikaz.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditPracovnik
        '
        Me.BGridLookUpEditPracovnik.EditValueObject = Nothing
        Me.BGridLookUpEditPracovnik.EnterIndex = 20
        Me.BGridLookUpEditPracovnik.EnterMoveNextControl = True
        Me.BGridLookUpEditPracovnik.EnterStop = True
        Me.BGridLookUpEditPracovnik.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPracovnik.Location = New System.Drawing.Point(91, 68)
        Me.BGridLookUpEditPracovnik.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPracovnik.Name = "BGridLookUpEditPracovnik"
        Me.BGridLookUpEditPracovnik.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPracovnik.NoUpAndDown = True
        Me.BGridLookUpEditPracovnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPracovnik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPracovnik.Properties.NullText = "-"
        Me.BGridLookUpEditPracovnik.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPracovnik.Size = New System.Drawing.Size(233, 20)
        Me.BGridLookUpEditPracovnik.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditPracovnik.TabIndex = 24
        Me.BGridLookUpEditPracovnik.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditZakazka
        '
        Me.BGridLookUpEditZakazka.EditValueObject = Nothing
        Me.BGridLookUpEditZakazka.EnterIndex = 0
        Me.BGridLookUpEditZakazka.EnterMoveNextControl = True
        Me.BGridLookUpEditZakazka.EnterStop = False
        Me.BGridLookUpEditZakazka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditZakazka.Location = New System.Drawing.Point(416, 151)
        Me.BGridLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZakazka.Name = "BGridLookUpEditZakazka"
        Me.BGridLookUpEditZakazka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZakazka.NoUpAndDown = True
        Me.BGridLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZakazka.Properties.NullText = "-"
        Me.BGridLookUpEditZakazka.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BGridLookUpEditZakazka.Size = New System.Drawing.Size(220, 20)
        Me.BGridLookUpEditZakazka.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditZakazka.TabIndex = 23
        Me.BGridLookUpEditZakazka.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditVyrobok
        '
        Me.BGridLookUpEditVyrobok.EditValueObject = Nothing
        Me.BGridLookUpEditVyrobok.EnterIndex = 0
        Me.BGridLookUpEditVyrobok.EnterStop = False
        Me.BGridLookUpEditVyrobok.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditVyrobok.Location = New System.Drawing.Point(103, 175)
        Me.BGridLookUpEditVyrobok.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobok.Name = "BGridLookUpEditVyrobok"
        Me.BGridLookUpEditVyrobok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobok.NoUpAndDown = False
        Me.BGridLookUpEditVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobok.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobok.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditVyrobok.Size = New System.Drawing.Size(220, 20)
        Me.BGridLookUpEditVyrobok.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVyrobok.TabIndex = 22
        Me.BGridLookUpEditVyrobok.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditStredisko
        '
        Me.BGridLookUpEditStredisko.EditValueObject = Nothing
        Me.BGridLookUpEditStredisko.EnterIndex = 0
        Me.BGridLookUpEditStredisko.EnterStop = False
        Me.BGridLookUpEditStredisko.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditStredisko.Location = New System.Drawing.Point(417, 68)
        Me.BGridLookUpEditStredisko.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditStredisko.Name = "BGridLookUpEditStredisko"
        Me.BGridLookUpEditStredisko.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditStredisko.NoUpAndDown = True
        Me.BGridLookUpEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditStredisko.Properties.NullText = "-"
        Me.BGridLookUpEditStredisko.Size = New System.Drawing.Size(124, 20)
        Me.BGridLookUpEditStredisko.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditStredisko.TabIndex = 5
        Me.BGridLookUpEditStredisko.VypniTriBodkyTlacitka = False
        '
        'BTextEditCasPrestoje
        '
        Me.BTextEditCasPrestoje.EnterIndex = 0
        Me.BTextEditCasPrestoje.EnterStop = False
        Me.BTextEditCasPrestoje.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasPrestoje.Location = New System.Drawing.Point(377, 92)
        Me.BTextEditCasPrestoje.MenuManager = Me.BarManagerEdit
        Me.BTextEditCasPrestoje.Name = "BTextEditCasPrestoje"
        Me.BTextEditCasPrestoje.NoUpAndDown = True
        Me.BTextEditCasPrestoje.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCasPrestoje.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCasPrestoje.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasPrestoje.Size = New System.Drawing.Size(271, 20)
        Me.BTextEditCasPrestoje.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasPrestoje.TabIndex = 20
        '
        'BTextEditNorma
        '
        Me.BTextEditNorma.EditValue = "100"
        Me.BTextEditNorma.EnterIndex = 0
        Me.BTextEditNorma.EnterStop = False
        Me.BTextEditNorma.HodnotaAutomatickyPamatat = False
        Me.BTextEditNorma.Location = New System.Drawing.Point(573, 257)
        Me.BTextEditNorma.MenuManager = Me.BarManagerEdit
        Me.BTextEditNorma.Name = "BTextEditNorma"
        Me.BTextEditNorma.NoUpAndDown = True
        Me.BTextEditNorma.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.BTextEditNorma.Properties.Appearance.Options.UseForeColor = True
        Me.BTextEditNorma.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNorma.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNorma.Properties.DisplayFormat.FormatString = "{0:n1}%"
        Me.BTextEditNorma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNorma.Properties.EditFormat.FormatString = "{0:n1}%"
        Me.BTextEditNorma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNorma.Properties.ReadOnly = True
        Me.BTextEditNorma.ReadOnlyKeepNormalColors = True
        Me.BTextEditNorma.Size = New System.Drawing.Size(63, 20)
        Me.BTextEditNorma.StyleController = Me.BLayoutControlMain
        Me.BTextEditNorma.TabIndex = 17
        Me.BTextEditNorma.TabStop = False
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.EnterIndex = 30
        Me.BCalcEditTrvanie.EnterStop = True
        Me.BCalcEditTrvanie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTrvanie.Location = New System.Drawing.Point(260, 223)
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.NemenitDisabledColor = False
        Me.BCalcEditTrvanie.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanie.NezobrazovatNulu = False
        Me.BCalcEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTrvanie.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControlMain
        Me.BCalcEditTrvanie.TabIndex = 15
        Me.BCalcEditTrvanie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyOprava
        '
        Me.BCalcEditKusyOprava.EnterIndex = 0
        Me.BCalcEditKusyOprava.EnterStop = False
        Me.BCalcEditKusyOprava.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyOprava.Location = New System.Drawing.Point(412, 208)
        Me.BCalcEditKusyOprava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyOprava.Name = "BCalcEditKusyOprava"
        Me.BCalcEditKusyOprava.NemenitDisabledColor = False
        Me.BCalcEditKusyOprava.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyOprava.NezobrazovatNulu = False
        Me.BCalcEditKusyOprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyOprava.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditKusyOprava.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusyOprava.TabIndex = 14
        Me.BCalcEditKusyOprava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyZle
        '
        Me.BCalcEditKusyZle.EnterIndex = 0
        Me.BCalcEditKusyZle.EnterStop = False
        Me.BCalcEditKusyZle.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyZle.Location = New System.Drawing.Point(422, 208)
        Me.BCalcEditKusyZle.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyZle.Name = "BCalcEditKusyZle"
        Me.BCalcEditKusyZle.NemenitDisabledColor = False
        Me.BCalcEditKusyZle.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyZle.NezobrazovatNulu = False
        Me.BCalcEditKusyZle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyZle.Size = New System.Drawing.Size(226, 20)
        Me.BCalcEditKusyZle.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusyZle.TabIndex = 13
        Me.BCalcEditKusyZle.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyOK
        '
        Me.BCalcEditKusyOK.EnterIndex = 0
        Me.BCalcEditKusyOK.EnterStop = False
        Me.BCalcEditKusyOK.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyOK.Location = New System.Drawing.Point(103, 223)
        Me.BCalcEditKusyOK.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyOK.Name = "BCalcEditKusyOK"
        Me.BCalcEditKusyOK.NemenitDisabledColor = False
        Me.BCalcEditKusyOK.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyOK.NezobrazovatNulu = False
        Me.BCalcEditKusyOK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyOK.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditKusyOK.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusyOK.TabIndex = 12
        Me.BCalcEditKusyOK.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditOperacia
        '
        Me.BGridLookUpEditOperacia.EditValue = "-"
        Me.BGridLookUpEditOperacia.EditValueObject = Nothing
        Me.BGridLookUpEditOperacia.EnterIndex = 0
        Me.BGridLookUpEditOperacia.EnterStop = False
        Me.BGridLookUpEditOperacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOperacia.Location = New System.Drawing.Point(103, 199)
        Me.BGridLookUpEditOperacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOperacia.Name = "BGridLookUpEditOperacia"
        Me.BGridLookUpEditOperacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOperacia.NoUpAndDown = True
        Me.BGridLookUpEditOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOperacia.Properties.NullText = "-"
        Me.BGridLookUpEditOperacia.Size = New System.Drawing.Size(220, 20)
        Me.BGridLookUpEditOperacia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditOperacia.TabIndex = 11
        Me.BGridLookUpEditOperacia.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypZmeny
        '
        Me.BImageComboBoxEditTypZmeny.EnterIndex = 0
        Me.BImageComboBoxEditTypZmeny.EnterStop = False
        Me.BImageComboBoxEditTypZmeny.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditTypZmeny.Location = New System.Drawing.Point(584, 44)
        Me.BImageComboBoxEditTypZmeny.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypZmeny.Name = "BImageComboBoxEditTypZmeny"
        Me.BImageComboBoxEditTypZmeny.NoUpAndDown = True
        Me.BImageComboBoxEditTypZmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypZmeny.Size = New System.Drawing.Size(64, 20)
        Me.BImageComboBoxEditTypZmeny.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditTypZmeny.TabIndex = 7
        '
        'BGridLookUpEditZmena
        '
        Me.BGridLookUpEditZmena.EditValueObject = Nothing
        Me.BGridLookUpEditZmena.EnterIndex = 0
        Me.BGridLookUpEditZmena.EnterStop = False
        Me.BGridLookUpEditZmena.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditZmena.Location = New System.Drawing.Point(412, 44)
        Me.BGridLookUpEditZmena.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZmena.Name = "BGridLookUpEditZmena"
        Me.BGridLookUpEditZmena.NoCriteriaAutoHodnota = True
        Me.BGridLookUpEditZmena.NoUpAndDown = True
        Me.BGridLookUpEditZmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZmena.Properties.NullText = "-"
        Me.BGridLookUpEditZmena.Size = New System.Drawing.Size(82, 20)
        Me.BGridLookUpEditZmena.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditZmena.TabIndex = 6
        Me.BGridLookUpEditZmena.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 10
        Me.BDateEditDatum.EnterStop = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(91, 44)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(123, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 4
        '
        'BTextEditCasZmena
        '
        Me.BTextEditCasZmena.EnterIndex = 0
        Me.BTextEditCasZmena.EnterStop = False
        Me.BTextEditCasZmena.HodnotaAutomatickyPamatat = True
        Me.BTextEditCasZmena.Location = New System.Drawing.Point(367, 92)
        Me.BTextEditCasZmena.Name = "BTextEditCasZmena"
        Me.BTextEditCasZmena.NoUpAndDown = True
        Me.BTextEditCasZmena.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCasZmena.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCasZmena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCasZmena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCasZmena.Properties.Mask.EditMask = """d"""
        Me.BTextEditCasZmena.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasZmena.Size = New System.Drawing.Size(92, 20)
        Me.BTextEditCasZmena.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasZmena.TabIndex = 19
        '
        'BTextEditRezia
        '
        Me.BTextEditRezia.EnterIndex = 0
        Me.BTextEditRezia.EnterStop = False
        Me.BTextEditRezia.HodnotaAutomatickyPamatat = False
        Me.BTextEditRezia.Location = New System.Drawing.Point(260, 257)
        Me.BTextEditRezia.Name = "BTextEditRezia"
        Me.BTextEditRezia.NoUpAndDown = True
        Me.BTextEditRezia.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditRezia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditRezia.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditRezia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditRezia.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditRezia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditRezia.Properties.ReadOnly = True
        Me.BTextEditRezia.ReadOnlyKeepNormalColors = True
        Me.BTextEditRezia.Size = New System.Drawing.Size(64, 20)
        Me.BTextEditRezia.StyleController = Me.BLayoutControlMain
        Me.BTextEditRezia.TabIndex = 26
        Me.BTextEditRezia.TabStop = False
        '
        'BTextEditCenaSpolu
        '
        Me.BTextEditCenaSpolu.EnterIndex = 0
        Me.BTextEditCenaSpolu.EnterStop = False
        Me.BTextEditCenaSpolu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCenaSpolu.Location = New System.Drawing.Point(417, 257)
        Me.BTextEditCenaSpolu.Name = "BTextEditCenaSpolu"
        Me.BTextEditCenaSpolu.NoUpAndDown = True
        Me.BTextEditCenaSpolu.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCenaSpolu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCenaSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditCenaSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCenaSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditCenaSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCenaSpolu.Properties.ReadOnly = True
        Me.BTextEditCenaSpolu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCenaSpolu.Size = New System.Drawing.Size(63, 20)
        Me.BTextEditCenaSpolu.StyleController = Me.BLayoutControlMain
        Me.BTextEditCenaSpolu.TabIndex = 26
        Me.BTextEditCenaSpolu.TabStop = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(417, 44)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NemenitDisabledColor = False
        Me.BTextEditCislo.NezobrazovatKalkulacku = True
        Me.BTextEditCislo.NezobrazovatNulu = False
        Me.BTextEditCislo.Size = New System.Drawing.Size(124, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditCislo.TabIndex = 7
        Me.BTextEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItemCasZmena
        '
        Me.LayoutControlItemCasZmena.Control = Me.BTextEditCasZmena
        Me.LayoutControlItemCasZmena.CustomizationFormText = "Čas za zmenu"
        Me.LayoutControlItemCasZmena.Location = New System.Drawing.Point(279, 68)
        Me.LayoutControlItemCasZmena.Name = "LayoutControlItemCasZmena"
        Me.LayoutControlItemCasZmena.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItemCasZmena.Text = "Čas za smenu"
        Me.LayoutControlItemCasZmena.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemCasPrestoje
        '
        Me.LayoutControlItemCasPrestoje.Control = Me.BTextEditCasPrestoje
        Me.LayoutControlItemCasPrestoje.Location = New System.Drawing.Point(289, 68)
        Me.LayoutControlItemCasPrestoje.Name = "LayoutControlItemCasPrestoje"
        Me.LayoutControlItemCasPrestoje.Size = New System.Drawing.Size(351, 24)
        Me.LayoutControlItemCasPrestoje.Text = "Prestoje"
        Me.LayoutControlItemCasPrestoje.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemKusyOprava
        '
        Me.LayoutControlItemKusyOprava.Control = Me.BCalcEditKusyOprava
        Me.LayoutControlItemKusyOprava.Location = New System.Drawing.Point(324, 92)
        Me.LayoutControlItemKusyOprava.Name = "LayoutControlItemKusyOprava"
        Me.LayoutControlItemKusyOprava.Size = New System.Drawing.Size(152, 24)
        Me.LayoutControlItemKusyOprava.Text = "Kusy, oprava"
        Me.LayoutControlItemKusyOprava.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemKusyZle
        '
        Me.LayoutControlItemKusyZle.Control = Me.BCalcEditKusyZle
        Me.LayoutControlItemKusyZle.Location = New System.Drawing.Point(334, 92)
        Me.LayoutControlItemKusyZle.Name = "LayoutControlItemKusyZle"
        Me.LayoutControlItemKusyZle.Size = New System.Drawing.Size(306, 24)
        Me.LayoutControlItemKusyZle.Text = "Kusy, zlé"
        Me.LayoutControlItemKusyZle.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemZmena
        '
        Me.LayoutControlItemZmena.Control = Me.BGridLookUpEditZmena
        Me.LayoutControlItemZmena.Location = New System.Drawing.Point(324, 20)
        Me.LayoutControlItemZmena.Name = "LayoutControlItemZmena"
        Me.LayoutControlItemZmena.Size = New System.Drawing.Size(162, 24)
        Me.LayoutControlItemZmena.Text = "Zmena"
        Me.LayoutControlItemZmena.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemTypZmeny
        '
        Me.LayoutControlItemTypZmeny.Control = Me.BImageComboBoxEditTypZmeny
        Me.LayoutControlItemTypZmeny.Location = New System.Drawing.Point(496, 20)
        Me.LayoutControlItemTypZmeny.Name = "LayoutControlItemTypZmeny"
        Me.LayoutControlItemTypZmeny.Size = New System.Drawing.Size(144, 24)
        Me.LayoutControlItemTypZmeny.Text = "Typ zmeny"
        Me.LayoutControlItemTypZmeny.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BSpinEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(478, 20)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "P.č."
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpEditPracPomer
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(317, 24)
        Me.BLayoutControlItem2.Text = "Prac. pomer"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPracovnik, Me.LayoutControlGroupVykon})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(672, 388)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupPracovnik
        '
        Me.LayoutControlGroupPracovnik.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroupPracovnik.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupPracovnik.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupPracovnik.GroupBordersVisible = False
        Me.LayoutControlGroupPracovnik.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatum, Me.EmptySpaceItem1, Me.LayoutControlItemStredisko, Me.SimpleLabelItemPracovnik, Me.EmptySpaceItem7, Me.LayoutControlItemPracovnik, Me.EmptySpaceItem2, Me.EmptySpaceItem6, Me.LayoutControlItemCislo})
        Me.LayoutControlGroupPracovnik.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPracovnik.Name = "LayoutControlGroupPracovnik"
        Me.LayoutControlGroupPracovnik.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPracovnik.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroupPracovnik.Size = New System.Drawing.Size(652, 92)
        Me.LayoutControlGroupPracovnik.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.LayoutControlGroupPracovnik.Text = "Pracovník"
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(206, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(110, 24)
        '
        'LayoutControlItemStredisko
        '
        Me.LayoutControlItemStredisko.Control = Me.BGridLookUpEditStredisko
        Me.LayoutControlItemStredisko.Location = New System.Drawing.Point(326, 44)
        Me.LayoutControlItemStredisko.Name = "LayoutControlItemStredisko"
        Me.LayoutControlItemStredisko.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItemStredisko.Text = "HS"
        Me.LayoutControlItemStredisko.TextSize = New System.Drawing.Size(74, 13)
        '
        'SimpleLabelItemPracovnik
        '
        Me.SimpleLabelItemPracovnik.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemPracovnik.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPracovnik.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPracovnik.Name = "SimpleLabelItemPracovnik"
        Me.SimpleLabelItemPracovnik.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItemPracovnik.Size = New System.Drawing.Size(640, 20)
        Me.SimpleLabelItemPracovnik.Text = "Pracovník"
        Me.SimpleLabelItemPracovnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPracovnik.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(316, 20)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemPracovnik
        '
        Me.LayoutControlItemPracovnik.Control = Me.BGridLookUpEditPracovnik
        Me.LayoutControlItemPracovnik.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItemPracovnik.Name = "LayoutControlItemPracovnik"
        Me.LayoutControlItemPracovnik.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItemPracovnik.Text = "Pracovník"
        Me.LayoutControlItemPracovnik.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(533, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(107, 24)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(533, 44)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(107, 24)
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.LayoutControlItemCislo.CustomizationFormText = "Číslo"
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(326, 20)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItemCislo.Text = "Číslo"
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroupVykon
        '
        Me.LayoutControlGroupVykon.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroupVykon.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupVykon.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupVykon.GroupBordersVisible = False
        Me.LayoutControlGroupVykon.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroupVykon.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlGroupVykon.Name = "LayoutControlGroupVykon"
        Me.LayoutControlGroupVykon.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVykon.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroupVykon.Size = New System.Drawing.Size(652, 276)
        Me.LayoutControlGroupVykon.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.LayoutControlGroupVykon.Text = "Výkon"
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(640, 252)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVyrobnyPrikaz, Me.LayoutControlItemVyrobok, Me.LayoutControlItemOperacia, Me.LayoutControlItemKusyDobre, Me.layTrvanie, Me.EmptySpaceItem12, Me.EmptySpaceItem8, Me.LayoutControlItemZakazka, Me.layPlanPriprCas, Me.EmptySpaceItem10, Me.layPlanJednCas, Me.EmptySpaceItem14, Me.layJednotkovyCas, Me.layCelkovyCas, Me.EmptySpaceItem13, Me.BLayoutControlItemCena, Me.EmptySpaceItem5, Me.BLayoutControlItemCena1, Me.EmptySpaceItem4, Me.BLayoutControlItemCena2, Me.EmptySpaceItem15, Me.LayoutControlItem13, Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(616, 205)
        Me.BLayoutControlGroup1.Text = "Výkon"
        '
        'BLayoutControlItemVyrobnyPrikaz
        '
        Me.BLayoutControlItemVyrobnyPrikaz.Control = Me.BGridLookUpEditVyrobnyPrikaz
        Me.BLayoutControlItemVyrobnyPrikaz.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyrobnyPrikaz.Name = "BLayoutControlItemVyrobnyPrikaz"
        Me.BLayoutControlItemVyrobnyPrikaz.Size = New System.Drawing.Size(303, 24)
        Me.BLayoutControlItemVyrobnyPrikaz.Text = "Výrobný príkaz"
        Me.BLayoutControlItemVyrobnyPrikaz.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemVyrobok
        '
        Me.LayoutControlItemVyrobok.Control = Me.BGridLookUpEditVyrobok
        Me.LayoutControlItemVyrobok.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyrobok.Name = "LayoutControlItemVyrobok"
        Me.LayoutControlItemVyrobok.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemVyrobok.Text = "Výrobok"
        Me.LayoutControlItemVyrobok.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemOperacia
        '
        Me.LayoutControlItemOperacia.Control = Me.BGridLookUpEditOperacia
        Me.LayoutControlItemOperacia.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemOperacia.Name = "LayoutControlItemOperacia"
        Me.LayoutControlItemOperacia.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemOperacia.Text = "Operácia"
        Me.LayoutControlItemOperacia.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemKusyDobre
        '
        Me.LayoutControlItemKusyDobre.Control = Me.BCalcEditKusyOK
        Me.LayoutControlItemKusyDobre.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemKusyDobre.Name = "LayoutControlItemKusyDobre"
        Me.LayoutControlItemKusyDobre.Size = New System.Drawing.Size(147, 24)
        Me.LayoutControlItemKusyDobre.Text = "Kusy"
        Me.LayoutControlItemKusyDobre.TextSize = New System.Drawing.Size(74, 13)
        '
        'layTrvanie
        '
        Me.layTrvanie.Control = Me.BCalcEditTrvanie
        Me.layTrvanie.Location = New System.Drawing.Point(157, 72)
        Me.layTrvanie.Name = "layTrvanie"
        Me.layTrvanie.Size = New System.Drawing.Size(146, 24)
        Me.layTrvanie.Text = "Trvanie (min.)"
        Me.layTrvanie.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(147, 72)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(303, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemZakazka
        '
        Me.LayoutControlItemZakazka.Control = Me.BGridLookUpEditZakazka
        Me.LayoutControlItemZakazka.Location = New System.Drawing.Point(313, 0)
        Me.LayoutControlItemZakazka.Name = "LayoutControlItemZakazka"
        Me.LayoutControlItemZakazka.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemZakazka.Text = "Zákazka"
        Me.LayoutControlItemZakazka.TextSize = New System.Drawing.Size(74, 13)
        '
        'layPlanPriprCas
        '
        Me.layPlanPriprCas.Control = Me.BCalcEditPlanPriprCas
        Me.layPlanPriprCas.Location = New System.Drawing.Point(313, 48)
        Me.layPlanPriprCas.Name = "layPlanPriprCas"
        Me.layPlanPriprCas.Size = New System.Drawing.Size(146, 24)
        Me.layPlanPriprCas.Text = "Plán.prípr.čas"
        Me.layPlanPriprCas.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(313, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(303, 24)
        '
        'layPlanJednCas
        '
        Me.layPlanJednCas.Control = Me.BCalcEditPlanJednCas
        Me.layPlanJednCas.Location = New System.Drawing.Point(469, 48)
        Me.layPlanJednCas.Name = "layPlanJednCas"
        Me.layPlanJednCas.Size = New System.Drawing.Size(147, 24)
        Me.layPlanJednCas.Text = "Plán.jedn.čas"
        Me.layPlanJednCas.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(459, 48)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layJednotkovyCas
        '
        Me.layJednotkovyCas.Control = Me.BCalcEditJednotkovyCas
        Me.layJednotkovyCas.Location = New System.Drawing.Point(313, 72)
        Me.layJednotkovyCas.Name = "layJednotkovyCas"
        Me.layJednotkovyCas.Size = New System.Drawing.Size(146, 24)
        Me.layJednotkovyCas.Text = "Jedn.čas (min.)"
        Me.layJednotkovyCas.TextSize = New System.Drawing.Size(74, 13)
        '
        'layCelkovyCas
        '
        Me.layCelkovyCas.Control = Me.BCalcEditCelkovyCas
        Me.layCelkovyCas.Location = New System.Drawing.Point(469, 72)
        Me.layCelkovyCas.Name = "layCelkovyCas"
        Me.layCelkovyCas.Size = New System.Drawing.Size(147, 24)
        Me.layCelkovyCas.Text = "Celk.čas (min.)"
        Me.layCelkovyCas.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(616, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BTextEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItemCena.Text = "Cena"
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(147, 106)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemCena1
        '
        Me.BLayoutControlItemCena1.Control = Me.BTextEditRezia
        Me.BLayoutControlItemCena1.CustomizationFormText = "Cena"
        Me.BLayoutControlItemCena1.Location = New System.Drawing.Point(157, 106)
        Me.BLayoutControlItemCena1.Name = "BLayoutControlItemCena1"
        Me.BLayoutControlItemCena1.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItemCena1.Text = "Réžia"
        Me.BLayoutControlItemCena1.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(304, 106)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemCena2
        '
        Me.BLayoutControlItemCena2.Control = Me.BTextEditCenaSpolu
        Me.BLayoutControlItemCena2.CustomizationFormText = "Cena"
        Me.BLayoutControlItemCena2.Location = New System.Drawing.Point(314, 106)
        Me.BLayoutControlItemCena2.Name = "BLayoutControlItemCena2"
        Me.BLayoutControlItemCena2.Size = New System.Drawing.Size(146, 24)
        Me.BLayoutControlItemCena2.Text = "Cena spolu"
        Me.BLayoutControlItemCena2.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(460, 106)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditNorma
        Me.LayoutControlItem13.Location = New System.Drawing.Point(470, 106)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem13.Text = "Plnenie normy"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGroupControlHusler
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(616, 75)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(616, 205)
        Me.BLayoutControlGroup2.Text = "Kategorizácia zlých / chýb"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridRozpisZlych
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(616, 205)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BDateEditPlanovanyDatum
        '
        Me.BDateEditPlanovanyDatum.EditValue = Nothing
        Me.BDateEditPlanovanyDatum.EnterIndex = 0
        Me.BDateEditPlanovanyDatum.EnterStop = False
        Me.BDateEditPlanovanyDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlanovanyDatum.Location = New System.Drawing.Point(149, 207)
        Me.BDateEditPlanovanyDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlanovanyDatum.Name = "BDateEditPlanovanyDatum"
        Me.BDateEditPlanovanyDatum.NoUpAndDown = True
        Me.BDateEditPlanovanyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlanovanyDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlanovanyDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlanovanyDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlanovanyDatum.Size = New System.Drawing.Size(470, 20)
        Me.BDateEditPlanovanyDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlanovanyDatum.TabIndex = 35
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEditPlanovanyDatum
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(599, 24)
        Me.BLayoutControlItem4.Text = "Plánovaný dátum výroby"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BGridLookUpEditPlanovanaOperacia
        '
        Me.BGridLookUpEditPlanovanaOperacia.EditValueObject = Nothing
        Me.BGridLookUpEditPlanovanaOperacia.EnterIndex = 0
        Me.BGridLookUpEditPlanovanaOperacia.EnterStop = False
        Me.BGridLookUpEditPlanovanaOperacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPlanovanaOperacia.Location = New System.Drawing.Point(123, 231)
        Me.BGridLookUpEditPlanovanaOperacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPlanovanaOperacia.Name = "BGridLookUpEditPlanovanaOperacia"
        Me.BGridLookUpEditPlanovanaOperacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPlanovanaOperacia.NoUpAndDown = False
        Me.BGridLookUpEditPlanovanaOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPlanovanaOperacia.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditPlanovanaOperacia.Size = New System.Drawing.Size(496, 20)
        Me.BGridLookUpEditPlanovanaOperacia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditPlanovanaOperacia.TabIndex = 36
        Me.BGridLookUpEditPlanovanaOperacia.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BGridLookUpEditPlanovanaOperacia
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(599, 24)
        Me.BLayoutControlItem5.Text = "Plánovaná operácia"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(94, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditPlanovanyPracovnik
        '
        Me.BGridLookUpEditPlanovanyPracovnik.EditValueObject = Nothing
        Me.BGridLookUpEditPlanovanyPracovnik.EnterIndex = 0
        Me.BGridLookUpEditPlanovanyPracovnik.EnterStop = False
        Me.BGridLookUpEditPlanovanyPracovnik.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPlanovanyPracovnik.Location = New System.Drawing.Point(128, 255)
        Me.BGridLookUpEditPlanovanyPracovnik.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPlanovanyPracovnik.Name = "BGridLookUpEditPlanovanyPracovnik"
        Me.BGridLookUpEditPlanovanyPracovnik.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPlanovanyPracovnik.NoUpAndDown = False
        Me.BGridLookUpEditPlanovanyPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPlanovanyPracovnik.Properties.PopupView = Me.BGridLookUpEdit2View
        Me.BGridLookUpEditPlanovanyPracovnik.Size = New System.Drawing.Size(491, 20)
        Me.BGridLookUpEditPlanovanyPracovnik.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditPlanovanyPracovnik.TabIndex = 37
        Me.BGridLookUpEditPlanovanyPracovnik.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BGridLookUpEditPlanovanyPracovnik
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(599, 24)
        Me.BLayoutControlItem6.Text = "Plánovaný pracovník"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BGridLookUpEdit2View
        '
        Me.BGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit2View.Name = "BGridLookUpEdit2View"
        Me.BGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPlanovanePoradie
        '
        Me.BCalcEditPlanovanePoradie.EnterIndex = 0
        Me.BCalcEditPlanovanePoradie.EnterStop = False
        Me.BCalcEditPlanovanePoradie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanovanePoradie.Location = New System.Drawing.Point(118, 257)
        Me.BCalcEditPlanovanePoradie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlanovanePoradie.Name = "BCalcEditPlanovanePoradie"
        Me.BCalcEditPlanovanePoradie.NemenitDisabledColor = False
        Me.BCalcEditPlanovanePoradie.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanovanePoradie.NezobrazovatNulu = False
        Me.BCalcEditPlanovanePoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanovanePoradie.Size = New System.Drawing.Size(518, 20)
        Me.BCalcEditPlanovanePoradie.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPlanovanePoradie.TabIndex = 38
        Me.BCalcEditPlanovanePoradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPlanovanePoradie
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(616, 24)
        Me.BLayoutControlItem7.Text = "Plánované poradie"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BTextEditPoznamkaVP
        '
        Me.BTextEditPoznamkaVP.EnterIndex = 0
        Me.BTextEditPoznamkaVP.EnterStop = False
        Me.BTextEditPoznamkaVP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamkaVP.Location = New System.Drawing.Point(77, 257)
        Me.BTextEditPoznamkaVP.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamkaVP.Name = "BTextEditPoznamkaVP"
        Me.BTextEditPoznamkaVP.NoUpAndDown = True
        Me.BTextEditPoznamkaVP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamkaVP.Size = New System.Drawing.Size(559, 20)
        Me.BTextEditPoznamkaVP.StyleController = Me.BLayoutControlMain
        Me.BTextEditPoznamkaVP.TabIndex = 39
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditPoznamkaVP
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(616, 24)
        Me.BLayoutControlItem8.Text = "Poznámka"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(48, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'EditUkolovyListok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(672, 456)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditUkolovyListok"
        Me.Text = "Mzdový (úkolový) lístok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridLookUpEditPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGroupControlHusler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BGroupControlHusler.ResumeLayout(False)
        CType(Me.BCalcEditCenaHusler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinutyHusler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditMnozstvoHusler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlanJednCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlanPriprCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkovyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditJednotkovyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVyrobnyPrikaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasPrestoje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyOprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyZle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyOK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRezia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCenaSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCasZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCasPrestoje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKusyOprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKusyZle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypZmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVykon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKusyDobre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrvanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlanPriprCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlanJednCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layJednotkovyCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCelkovyCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlanovanyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlanovanyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPlanovanaOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPlanovanyPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlanovanePoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamkaVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
