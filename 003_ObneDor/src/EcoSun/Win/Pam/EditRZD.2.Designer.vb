Namespace EcoSun.Win.Pam
Partial Class EditRZD
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra sa vyžaduje pre Návrhára formulárov systému Windows
    'Možno ju upraviť pomocou návrhára formulárov systému Windows. 
    'Nepomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZD))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUzamkniNCZD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcPracPomer = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumRZD = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditVykonaneRZD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZiadostRZD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditZamtelVyplati = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZamtelVyberie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyPreplatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanNaUhradu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPreplatokDane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNedoplatokDane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhrnPreddavkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDBNaVybratie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDBNaVyplZnizODan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDBNaVyplatenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDBVyplateny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokNaDB = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaNesprVyplZamPremie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZamestnaneckaPremia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetMesPreZamPremiu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZDNaZamesPremiu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditZnizenieSpolu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladDane01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaZdravPracovnika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdanitelneMzda = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkyDDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkySDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNaManzelku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNaDanovnika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladDane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdravotne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSocialne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhrnDohody = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhrnPrijmov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcZamestnanec = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZiadostRZD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCVykonanieRZD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPracPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CLDatumVykonanieRZD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCUhrnPrijmov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCZTohoDohody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPoistneho = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSocialne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LCZdravotne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZakladDane01 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSumaZdravotnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZakladDane03 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNaDanovnika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LCNaManzelku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNezdanitelneSpolu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZdanitelnaMzda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZDNaZamPremiu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCPocMesZamPremia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamestnaneckaPremia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamPremiaNesprVypl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNarokNaDB = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBVyplateny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVyplatenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVyplatenieZnizODan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVybratie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPreddavkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNedoplatokDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPreplatokDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanNaUhradu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanovyPreplatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamtelVyberieSumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamtelVyplatiSumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUzamkniNCZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVykonaneRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZiadostRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZnizenieSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNaManzelku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNaDanovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocialne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnDohody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnPrijmov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZiadostRZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCVykonanieRZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPracPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLDatumVykonanieRZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNarokNaDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBVyplateny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVybratie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNedoplatokDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPreplatokDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanNaUhradu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 453)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(599, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUzamkniNCZD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPracPomer)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumRZD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVykonaneRZD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZiadostRZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamtelVyplati)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamtelVyberie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyPreplatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanNaUhradu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPreplatokDane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNedoplatokDane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrnPreddavkov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDBNaVybratie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDBNaVyplZnizODan)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDBNaVyplatenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDBVyplateny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokNaDB)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaNesprVyplZamPremie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamestnaneckaPremia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetMesPreZamPremiu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZDNaZamesPremiu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocitaj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZnizenieSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDane01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaZdravPracovnika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDan)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdanitelneMzda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkyDDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkySDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNaManzelku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNaDanovnika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSocialne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrnDohody)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrnPrijmov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1207, 159, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(599, 422)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditUzamkniNCZD
        '
        Me.BCheckEditUzamkniNCZD.EnterIndex = 0
        Me.BCheckEditUzamkniNCZD.EnterStop = False
        Me.BCheckEditUzamkniNCZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUzamkniNCZD.Location = New System.Drawing.Point(458, 234)
        Me.BCheckEditUzamkniNCZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzamkniNCZD.Name = "BCheckEditUzamkniNCZD"
        Me.BCheckEditUzamkniNCZD.Properties.Caption = "Uzamknúť NČZD"
        Me.BCheckEditUzamkniNCZD.Size = New System.Drawing.Size(100, 19)
        Me.BCheckEditUzamkniNCZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditUzamkniNCZD.TabIndex = 44
        '
        'BLookUpEditXpcPracPomer
        '
        Me.BLookUpEditXpcPracPomer.DajLenPrezeranie = False
        Me.BLookUpEditXpcPracPomer.EditValueObject = Nothing
        Me.BLookUpEditXpcPracPomer.EnterIndex = 0
        Me.BLookUpEditXpcPracPomer.EnterStop = False
        Me.BLookUpEditXpcPracPomer.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcPracPomer.Location = New System.Drawing.Point(481, 133)
        Me.BLookUpEditXpcPracPomer.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPracPomer.Name = "BLookUpEditXpcPracPomer"
        Me.BLookUpEditXpcPracPomer.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPracPomer.NoUpAndDown = True
        Me.BLookUpEditXpcPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPracPomer.Size = New System.Drawing.Size(77, 20)
        Me.BLookUpEditXpcPracPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPracPomer.TabIndex = 43
        Me.BLookUpEditXpcPracPomer.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumRZD
        '
        Me.BDateEditDatumRZD.EditValue = Nothing
        Me.BDateEditDatumRZD.EnterIndex = 0
        Me.BDateEditDatumRZD.EnterStop = False
        Me.BDateEditDatumRZD.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumRZD.Location = New System.Drawing.Point(131, 133)
        Me.BDateEditDatumRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumRZD.Name = "BDateEditDatumRZD"
        Me.BDateEditDatumRZD.NoUpAndDown = True
        Me.BDateEditDatumRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumRZD.Size = New System.Drawing.Size(181, 20)
        Me.BDateEditDatumRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumRZD.TabIndex = 42
        '
        'BCheckEditVykonaneRZD
        '
        Me.BCheckEditVykonaneRZD.EnterIndex = 0
        Me.BCheckEditVykonaneRZD.EnterStop = False
        Me.BCheckEditVykonaneRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVykonaneRZD.Location = New System.Drawing.Point(20, 110)
        Me.BCheckEditVykonaneRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVykonaneRZD.Name = "BCheckEditVykonaneRZD"
        Me.BCheckEditVykonaneRZD.Properties.Caption = "Zamestnancovi bolo vykonané ročné zúčtovanie dane"
        Me.BCheckEditVykonaneRZD.Size = New System.Drawing.Size(538, 19)
        Me.BCheckEditVykonaneRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditVykonaneRZD.TabIndex = 41
        '
        'BCheckEditZiadostRZD
        '
        Me.BCheckEditZiadostRZD.EnterIndex = 0
        Me.BCheckEditZiadostRZD.EnterStop = False
        Me.BCheckEditZiadostRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZiadostRZD.Location = New System.Drawing.Point(20, 87)
        Me.BCheckEditZiadostRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZiadostRZD.Name = "BCheckEditZiadostRZD"
        Me.BCheckEditZiadostRZD.Properties.Caption = "Doručená a podpísaná žiadosť o ročné zúčtovanie dane"
        Me.BCheckEditZiadostRZD.Size = New System.Drawing.Size(538, 19)
        Me.BCheckEditZiadostRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadostRZD.TabIndex = 40
        '
        'BCalcEditZamtelVyplati
        '
        Me.BCalcEditZamtelVyplati.EnterIndex = 0
        Me.BCalcEditZamtelVyplati.EnterStop = False
        Me.BCalcEditZamtelVyplati.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyplati.Location = New System.Drawing.Point(326, 759)
        Me.BCalcEditZamtelVyplati.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyplati.Name = "BCalcEditZamtelVyplati"
        Me.BCalcEditZamtelVyplati.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyplati.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyplati.NezobrazovatNulu = False
        Me.BCalcEditZamtelVyplati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamtelVyplati.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZamtelVyplati.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyplati.TabIndex = 39
        Me.BCalcEditZamtelVyplati.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamtelVyberie
        '
        Me.BCalcEditZamtelVyberie.EnterIndex = 0
        Me.BCalcEditZamtelVyberie.EnterStop = False
        Me.BCalcEditZamtelVyberie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyberie.Location = New System.Drawing.Point(326, 735)
        Me.BCalcEditZamtelVyberie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyberie.Name = "BCalcEditZamtelVyberie"
        Me.BCalcEditZamtelVyberie.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyberie.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyberie.NezobrazovatNulu = False
        Me.BCalcEditZamtelVyberie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamtelVyberie.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZamtelVyberie.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyberie.TabIndex = 38
        Me.BCalcEditZamtelVyberie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyPreplatok
        '
        Me.BCalcEditDanovyPreplatok.EnterIndex = 0
        Me.BCalcEditDanovyPreplatok.EnterStop = False
        Me.BCalcEditDanovyPreplatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyPreplatok.Location = New System.Drawing.Point(326, 711)
        Me.BCalcEditDanovyPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyPreplatok.Name = "BCalcEditDanovyPreplatok"
        Me.BCalcEditDanovyPreplatok.NemenitDisabledColor = False
        Me.BCalcEditDanovyPreplatok.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyPreplatok.NezobrazovatNulu = False
        Me.BCalcEditDanovyPreplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDanovyPreplatok.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDanovyPreplatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyPreplatok.TabIndex = 37
        Me.BCalcEditDanovyPreplatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanNaUhradu
        '
        Me.BCalcEditDanNaUhradu.EnterIndex = 0
        Me.BCalcEditDanNaUhradu.EnterStop = False
        Me.BCalcEditDanNaUhradu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanNaUhradu.Location = New System.Drawing.Point(326, 687)
        Me.BCalcEditDanNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanNaUhradu.Name = "BCalcEditDanNaUhradu"
        Me.BCalcEditDanNaUhradu.NemenitDisabledColor = False
        Me.BCalcEditDanNaUhradu.NezobrazovatKalkulacku = True
        Me.BCalcEditDanNaUhradu.NezobrazovatNulu = False
        Me.BCalcEditDanNaUhradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDanNaUhradu.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDanNaUhradu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanNaUhradu.TabIndex = 36
        Me.BCalcEditDanNaUhradu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPreplatokDane
        '
        Me.BCalcEditPreplatokDane.EnterIndex = 0
        Me.BCalcEditPreplatokDane.EnterStop = False
        Me.BCalcEditPreplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPreplatokDane.Location = New System.Drawing.Point(326, 663)
        Me.BCalcEditPreplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPreplatokDane.Name = "BCalcEditPreplatokDane"
        Me.BCalcEditPreplatokDane.NemenitDisabledColor = False
        Me.BCalcEditPreplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokDane.NezobrazovatNulu = False
        Me.BCalcEditPreplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPreplatokDane.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPreplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokDane.TabIndex = 35
        Me.BCalcEditPreplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNedoplatokDane
        '
        Me.BCalcEditNedoplatokDane.EnterIndex = 0
        Me.BCalcEditNedoplatokDane.EnterStop = False
        Me.BCalcEditNedoplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNedoplatokDane.Location = New System.Drawing.Point(326, 639)
        Me.BCalcEditNedoplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNedoplatokDane.Name = "BCalcEditNedoplatokDane"
        Me.BCalcEditNedoplatokDane.NemenitDisabledColor = False
        Me.BCalcEditNedoplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditNedoplatokDane.NezobrazovatNulu = False
        Me.BCalcEditNedoplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNedoplatokDane.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditNedoplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditNedoplatokDane.TabIndex = 34
        Me.BCalcEditNedoplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPreddavkov
        '
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = False
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(326, 615)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 33
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVybratie
        '
        Me.BCalcEditDBNaVybratie.EnterIndex = 0
        Me.BCalcEditDBNaVybratie.EnterStop = False
        Me.BCalcEditDBNaVybratie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVybratie.Location = New System.Drawing.Point(326, 591)
        Me.BCalcEditDBNaVybratie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVybratie.Name = "BCalcEditDBNaVybratie"
        Me.BCalcEditDBNaVybratie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVybratie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVybratie.NezobrazovatNulu = False
        Me.BCalcEditDBNaVybratie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVybratie.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDBNaVybratie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVybratie.TabIndex = 32
        Me.BCalcEditDBNaVybratie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplZnizODan
        '
        Me.BCalcEditDBNaVyplZnizODan.EnterIndex = 0
        Me.BCalcEditDBNaVyplZnizODan.EnterStop = False
        Me.BCalcEditDBNaVyplZnizODan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplZnizODan.Location = New System.Drawing.Point(326, 567)
        Me.BCalcEditDBNaVyplZnizODan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplZnizODan.Name = "BCalcEditDBNaVyplZnizODan"
        Me.BCalcEditDBNaVyplZnizODan.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatNulu = False
        Me.BCalcEditDBNaVyplZnizODan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDBNaVyplZnizODan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplZnizODan.TabIndex = 31
        Me.BCalcEditDBNaVyplZnizODan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplatenie
        '
        Me.BCalcEditDBNaVyplatenie.EnterIndex = 0
        Me.BCalcEditDBNaVyplatenie.EnterStop = False
        Me.BCalcEditDBNaVyplatenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplatenie.Location = New System.Drawing.Point(326, 543)
        Me.BCalcEditDBNaVyplatenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplatenie.Name = "BCalcEditDBNaVyplatenie"
        Me.BCalcEditDBNaVyplatenie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplatenie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplatenie.NezobrazovatNulu = False
        Me.BCalcEditDBNaVyplatenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVyplatenie.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDBNaVyplatenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplatenie.TabIndex = 30
        Me.BCalcEditDBNaVyplatenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBVyplateny
        '
        Me.BCalcEditDBVyplateny.EnterIndex = 0
        Me.BCalcEditDBVyplateny.EnterStop = False
        Me.BCalcEditDBVyplateny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBVyplateny.Location = New System.Drawing.Point(326, 519)
        Me.BCalcEditDBVyplateny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBVyplateny.Name = "BCalcEditDBVyplateny"
        Me.BCalcEditDBVyplateny.NemenitDisabledColor = False
        Me.BCalcEditDBVyplateny.NezobrazovatKalkulacku = True
        Me.BCalcEditDBVyplateny.NezobrazovatNulu = False
        Me.BCalcEditDBVyplateny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBVyplateny.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDBVyplateny.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBVyplateny.TabIndex = 29
        Me.BCalcEditDBVyplateny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokNaDB
        '
        Me.BCalcEditNarokNaDB.EnterIndex = 0
        Me.BCalcEditNarokNaDB.EnterStop = False
        Me.BCalcEditNarokNaDB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokNaDB.Location = New System.Drawing.Point(326, 495)
        Me.BCalcEditNarokNaDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaDB.Name = "BCalcEditNarokNaDB"
        Me.BCalcEditNarokNaDB.NemenitDisabledColor = False
        Me.BCalcEditNarokNaDB.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokNaDB.NezobrazovatNulu = False
        Me.BCalcEditNarokNaDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNarokNaDB.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditNarokNaDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaDB.TabIndex = 28
        Me.BCalcEditNarokNaDB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaNesprVyplZamPremie
        '
        Me.BCalcEditSumaNesprVyplZamPremie.EnterIndex = 0
        Me.BCalcEditSumaNesprVyplZamPremie.EnterStop = False
        Me.BCalcEditSumaNesprVyplZamPremie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaNesprVyplZamPremie.Location = New System.Drawing.Point(326, 471)
        Me.BCalcEditSumaNesprVyplZamPremie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNesprVyplZamPremie.Name = "BCalcEditSumaNesprVyplZamPremie"
        Me.BCalcEditSumaNesprVyplZamPremie.NemenitDisabledColor = False
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatNulu = False
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditSumaNesprVyplZamPremie.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNesprVyplZamPremie.TabIndex = 27
        Me.BCalcEditSumaNesprVyplZamPremie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnaneckaPremia
        '
        Me.BCalcEditZamestnaneckaPremia.EnterIndex = 0
        Me.BCalcEditZamestnaneckaPremia.EnterStop = False
        Me.BCalcEditZamestnaneckaPremia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnaneckaPremia.Location = New System.Drawing.Point(326, 447)
        Me.BCalcEditZamestnaneckaPremia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamestnaneckaPremia.Name = "BCalcEditZamestnaneckaPremia"
        Me.BCalcEditZamestnaneckaPremia.NemenitDisabledColor = False
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatNulu = False
        Me.BCalcEditZamestnaneckaPremia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamestnaneckaPremia.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZamestnaneckaPremia.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnaneckaPremia.TabIndex = 26
        Me.BCalcEditZamestnaneckaPremia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetMesPreZamPremiu
        '
        Me.BCalcEditPocetMesPreZamPremiu.EnterIndex = 0
        Me.BCalcEditPocetMesPreZamPremiu.EnterStop = False
        Me.BCalcEditPocetMesPreZamPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesPreZamPremiu.Location = New System.Drawing.Point(326, 423)
        Me.BCalcEditPocetMesPreZamPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesPreZamPremiu.Name = "BCalcEditPocetMesPreZamPremiu"
        Me.BCalcEditPocetMesPreZamPremiu.NemenitDisabledColor = False
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatNulu = False
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Mask.EditMask = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPocetMesPreZamPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesPreZamPremiu.TabIndex = 25
        Me.BCalcEditPocetMesPreZamPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZDNaZamesPremiu
        '
        Me.BCalcEditZDNaZamesPremiu.EnterIndex = 0
        Me.BCalcEditZDNaZamesPremiu.EnterStop = False
        Me.BCalcEditZDNaZamesPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZDNaZamesPremiu.Location = New System.Drawing.Point(326, 399)
        Me.BCalcEditZDNaZamesPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZDNaZamesPremiu.Name = "BCalcEditZDNaZamesPremiu"
        Me.BCalcEditZDNaZamesPremiu.NemenitDisabledColor = False
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatNulu = False
        Me.BCalcEditZDNaZamesPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZDNaZamesPremiu.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZDNaZamesPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZDNaZamesPremiu.TabIndex = 24
        Me.BCalcEditZDNaZamesPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonPrepocitaj
        '
        Me.BSimpleButtonPrepocitaj.EnterIndex = 0
        Me.BSimpleButtonPrepocitaj.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocitaj.EnterStop = False
        Me.BSimpleButtonPrepocitaj.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonPrepocitaj.Location = New System.Drawing.Point(458, 754)
        Me.BSimpleButtonPrepocitaj.Name = "BSimpleButtonPrepocitaj"
        Me.BSimpleButtonPrepocitaj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocitaj.Size = New System.Drawing.Size(100, 22)
        Me.BSimpleButtonPrepocitaj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocitaj.TabIndex = 23
        Me.BSimpleButtonPrepocitaj.Text = "&Prepočítaj"
        '
        'BCalcEditZnizenieSpolu
        '
        Me.BCalcEditZnizenieSpolu.EnterIndex = 0
        Me.BCalcEditZnizenieSpolu.EnterStop = False
        Me.BCalcEditZnizenieSpolu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZnizenieSpolu.Location = New System.Drawing.Point(326, 327)
        Me.BCalcEditZnizenieSpolu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZnizenieSpolu.Name = "BCalcEditZnizenieSpolu"
        Me.BCalcEditZnizenieSpolu.NemenitDisabledColor = False
        Me.BCalcEditZnizenieSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditZnizenieSpolu.NezobrazovatNulu = False
        Me.BCalcEditZnizenieSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZnizenieSpolu.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZnizenieSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZnizenieSpolu.TabIndex = 22
        Me.BCalcEditZnizenieSpolu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladDane01
        '
        Me.BCalcEditZakladDane01.EnterIndex = 0
        Me.BCalcEditZakladDane01.EnterStop = False
        Me.BCalcEditZakladDane01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladDane01.Location = New System.Drawing.Point(326, 159)
        Me.BCalcEditZakladDane01.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladDane01.Name = "BCalcEditZakladDane01"
        Me.BCalcEditZakladDane01.NemenitDisabledColor = False
        Me.BCalcEditZakladDane01.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladDane01.NezobrazovatNulu = False
        Me.BCalcEditZakladDane01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZakladDane01.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZakladDane01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane01.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZakladDane01.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane01.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZakladDane01.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZakladDane01.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDane01.TabIndex = 21
        Me.BCalcEditZakladDane01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaZdravPracovnika
        '
        Me.BCalcEditSumaZdravPracovnika.EnterIndex = 0
        Me.BCalcEditSumaZdravPracovnika.EnterStop = False
        Me.BCalcEditSumaZdravPracovnika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaZdravPracovnika.Location = New System.Drawing.Point(326, 183)
        Me.BCalcEditSumaZdravPracovnika.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaZdravPracovnika.Name = "BCalcEditSumaZdravPracovnika"
        Me.BCalcEditSumaZdravPracovnika.NemenitDisabledColor = False
        Me.BCalcEditSumaZdravPracovnika.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaZdravPracovnika.NezobrazovatNulu = False
        Me.BCalcEditSumaZdravPracovnika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaZdravPracovnika.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaZdravPracovnika.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaZdravPracovnika.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSumaZdravPracovnika.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaZdravPracovnika.Properties.Mask.EditMask = "n2"
        Me.BCalcEditSumaZdravPracovnika.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditSumaZdravPracovnika.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaZdravPracovnika.TabIndex = 20
        Me.BCalcEditSumaZdravPracovnika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDan
        '
        Me.BCalcEditDan.EnterIndex = 0
        Me.BCalcEditDan.EnterStop = False
        Me.BCalcEditDan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDan.Location = New System.Drawing.Point(326, 375)
        Me.BCalcEditDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDan.Name = "BCalcEditDan"
        Me.BCalcEditDan.NemenitDisabledColor = False
        Me.BCalcEditDan.NezobrazovatKalkulacku = True
        Me.BCalcEditDan.NezobrazovatNulu = False
        Me.BCalcEditDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDan.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditDan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDan.TabIndex = 19
        Me.BCalcEditDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdanitelneMzda
        '
        Me.BCalcEditZdanitelneMzda.EnterIndex = 0
        Me.BCalcEditZdanitelneMzda.EnterStop = False
        Me.BCalcEditZdanitelneMzda.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdanitelneMzda.Location = New System.Drawing.Point(326, 351)
        Me.BCalcEditZdanitelneMzda.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdanitelneMzda.Name = "BCalcEditZdanitelneMzda"
        Me.BCalcEditZdanitelneMzda.NemenitDisabledColor = False
        Me.BCalcEditZdanitelneMzda.NezobrazovatKalkulacku = True
        Me.BCalcEditZdanitelneMzda.NezobrazovatNulu = False
        Me.BCalcEditZdanitelneMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZdanitelneMzda.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZdanitelneMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdanitelneMzda.TabIndex = 18
        Me.BCalcEditZdanitelneMzda.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkyDDS
        '
        Me.BCalcEditPrispevkyDDS.EnterIndex = 0
        Me.BCalcEditPrispevkyDDS.EnterStop = False
        Me.BCalcEditPrispevkyDDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkyDDS.Location = New System.Drawing.Point(326, 303)
        Me.BCalcEditPrispevkyDDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkyDDS.Name = "BCalcEditPrispevkyDDS"
        Me.BCalcEditPrispevkyDDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkyDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkyDDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkyDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPrispevkyDDS.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPrispevkyDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkyDDS.TabIndex = 17
        Me.BCalcEditPrispevkyDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkySDS
        '
        Me.BCalcEditPrispevkySDS.EnterIndex = 0
        Me.BCalcEditPrispevkySDS.EnterStop = False
        Me.BCalcEditPrispevkySDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkySDS.Location = New System.Drawing.Point(326, 279)
        Me.BCalcEditPrispevkySDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkySDS.Name = "BCalcEditPrispevkySDS"
        Me.BCalcEditPrispevkySDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkySDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkySDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkySDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkySDS.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPrispevkySDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkySDS.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPrispevkySDS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkySDS.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPrispevkySDS.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPrispevkySDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkySDS.TabIndex = 16
        Me.BCalcEditPrispevkySDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaManzelku
        '
        Me.BCalcEditNaManzelku.EnterIndex = 0
        Me.BCalcEditNaManzelku.EnterStop = False
        Me.BCalcEditNaManzelku.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaManzelku.Location = New System.Drawing.Point(326, 255)
        Me.BCalcEditNaManzelku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNaManzelku.Name = "BCalcEditNaManzelku"
        Me.BCalcEditNaManzelku.NemenitDisabledColor = False
        Me.BCalcEditNaManzelku.NezobrazovatKalkulacku = True
        Me.BCalcEditNaManzelku.NezobrazovatNulu = False
        Me.BCalcEditNaManzelku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNaManzelku.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditNaManzelku.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaManzelku.TabIndex = 15
        Me.BCalcEditNaManzelku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaDanovnika
        '
        Me.BCalcEditNaDanovnika.EnterIndex = 0
        Me.BCalcEditNaDanovnika.EnterStop = False
        Me.BCalcEditNaDanovnika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaDanovnika.Location = New System.Drawing.Point(326, 231)
        Me.BCalcEditNaDanovnika.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNaDanovnika.Name = "BCalcEditNaDanovnika"
        Me.BCalcEditNaDanovnika.NemenitDisabledColor = False
        Me.BCalcEditNaDanovnika.NezobrazovatKalkulacku = True
        Me.BCalcEditNaDanovnika.NezobrazovatNulu = False
        Me.BCalcEditNaDanovnika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNaDanovnika.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNaDanovnika.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaDanovnika.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNaDanovnika.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaDanovnika.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNaDanovnika.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditNaDanovnika.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaDanovnika.TabIndex = 14
        Me.BCalcEditNaDanovnika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladDane
        '
        Me.BCalcEditZakladDane.EnterIndex = 0
        Me.BCalcEditZakladDane.EnterStop = False
        Me.BCalcEditZakladDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladDane.Location = New System.Drawing.Point(326, 207)
        Me.BCalcEditZakladDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladDane.Name = "BCalcEditZakladDane"
        Me.BCalcEditZakladDane.NemenitDisabledColor = False
        Me.BCalcEditZakladDane.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladDane.NezobrazovatNulu = False
        Me.BCalcEditZakladDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZakladDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZakladDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZakladDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZakladDane.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZakladDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDane.TabIndex = 12
        Me.BCalcEditZakladDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdravotne
        '
        Me.BCalcEditZdravotne.EnterIndex = 0
        Me.BCalcEditZdravotne.EnterStop = False
        Me.BCalcEditZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdravotne.Location = New System.Drawing.Point(326, 135)
        Me.BCalcEditZdravotne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdravotne.Name = "BCalcEditZdravotne"
        Me.BCalcEditZdravotne.NemenitDisabledColor = False
        Me.BCalcEditZdravotne.NezobrazovatKalkulacku = True
        Me.BCalcEditZdravotne.NezobrazovatNulu = False
        Me.BCalcEditZdravotne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdravotne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZdravotne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdravotne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZdravotne.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdravotne.TabIndex = 11
        Me.BCalcEditZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSocialne
        '
        Me.BCalcEditSocialne.EnterIndex = 0
        Me.BCalcEditSocialne.EnterStop = False
        Me.BCalcEditSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSocialne.Location = New System.Drawing.Point(326, 111)
        Me.BCalcEditSocialne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSocialne.Name = "BCalcEditSocialne"
        Me.BCalcEditSocialne.NemenitDisabledColor = False
        Me.BCalcEditSocialne.NezobrazovatKalkulacku = True
        Me.BCalcEditSocialne.NezobrazovatNulu = False
        Me.BCalcEditSocialne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSocialne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSocialne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSocialne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditSocialne.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialne.TabIndex = 10
        Me.BCalcEditSocialne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistne
        '
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(326, 87)
        Me.BCalcEditPoistne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistne.Name = "BCalcEditPoistne"
        Me.BCalcEditPoistne.NemenitDisabledColor = False
        Me.BCalcEditPoistne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistne.NezobrazovatNulu = False
        Me.BCalcEditPoistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPoistne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPoistne.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPoistne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistne.TabIndex = 9
        Me.BCalcEditPoistne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnDohody
        '
        Me.BCalcEditUhrnDohody.EnterIndex = 0
        Me.BCalcEditUhrnDohody.EnterStop = False
        Me.BCalcEditUhrnDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnDohody.Location = New System.Drawing.Point(326, 63)
        Me.BCalcEditUhrnDohody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnDohody.Name = "BCalcEditUhrnDohody"
        Me.BCalcEditUhrnDohody.NemenitDisabledColor = False
        Me.BCalcEditUhrnDohody.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnDohody.NezobrazovatNulu = False
        Me.BCalcEditUhrnDohody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnDohody.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnDohody.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnDohody.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnDohody.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnDohody.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnDohody.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditUhrnDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnDohody.TabIndex = 8
        Me.BCalcEditUhrnDohody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPrijmov
        '
        Me.BCalcEditUhrnPrijmov.EnterIndex = 0
        Me.BCalcEditUhrnPrijmov.EnterStop = False
        Me.BCalcEditUhrnPrijmov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPrijmov.Location = New System.Drawing.Point(326, 39)
        Me.BCalcEditUhrnPrijmov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPrijmov.Name = "BCalcEditUhrnPrijmov"
        Me.BCalcEditUhrnPrijmov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPrijmov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPrijmov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPrijmov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPrijmov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPrijmov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPrijmov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPrijmov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPrijmov.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnPrijmov.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditUhrnPrijmov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPrijmov.TabIndex = 7
        Me.BCalcEditUhrnPrijmov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcZamestnanec
        '
        Me.BLookUpEditXpcZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXpcZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXpcZamestnanec.EnterIndex = 0
        Me.BLookUpEditXpcZamestnanec.EnterStop = False
        Me.BLookUpEditXpcZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZamestnanec.Location = New System.Drawing.Point(131, 63)
        Me.BLookUpEditXpcZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZamestnanec.Name = "BLookUpEditXpcZamestnanec"
        Me.BLookUpEditXpcZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXpcZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcZamestnanec.Size = New System.Drawing.Size(427, 20)
        Me.BLookUpEditXpcZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamestnanec.TabIndex = 5
        Me.BLookUpEditXpcZamestnanec.VypniTriBodkyTlacitka = True
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(131, 39)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(582, 800)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(582, 800)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(574, 770)
        Me.LayoutControlGroup2.Text = "Nastavenie"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(574, 626)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCZamestnanec, Me.LCZiadostRZD, Me.LCVykonanieRZD, Me.LCPracPomer, Me.CLDatumVykonanieRZD, Me.EmptySpaceItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(574, 144)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LCRok
        '
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(0, 0)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCRok.Size = New System.Drawing.Size(222, 24)
        Me.LCRok.Text = "RZD za rok"
        Me.LCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCRok.TextSize = New System.Drawing.Size(106, 13)
        Me.LCRok.TextToControlDistance = 5
        '
        'LCZamestnanec
        '
        Me.LCZamestnanec.Control = Me.BLookUpEditXpcZamestnanec
        Me.LCZamestnanec.Location = New System.Drawing.Point(0, 24)
        Me.LCZamestnanec.Name = "LCZamestnanec"
        Me.LCZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnanec.Size = New System.Drawing.Size(548, 24)
        Me.LCZamestnanec.Text = "Zamestnanec"
        Me.LCZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnanec.TextSize = New System.Drawing.Size(106, 13)
        Me.LCZamestnanec.TextToControlDistance = 5
        '
        'LCZiadostRZD
        '
        Me.LCZiadostRZD.Control = Me.BCheckEditZiadostRZD
        Me.LCZiadostRZD.Location = New System.Drawing.Point(0, 48)
        Me.LCZiadostRZD.Name = "LCZiadostRZD"
        Me.LCZiadostRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZiadostRZD.Size = New System.Drawing.Size(548, 23)
        Me.LCZiadostRZD.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZiadostRZD.TextVisible = False
        '
        'LCVykonanieRZD
        '
        Me.LCVykonanieRZD.Control = Me.BCheckEditVykonaneRZD
        Me.LCVykonanieRZD.Location = New System.Drawing.Point(0, 71)
        Me.LCVykonanieRZD.Name = "LCVykonanieRZD"
        Me.LCVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCVykonanieRZD.Size = New System.Drawing.Size(548, 23)
        Me.LCVykonanieRZD.TextSize = New System.Drawing.Size(0, 0)
        Me.LCVykonanieRZD.TextVisible = False
        '
        'LCPracPomer
        '
        Me.LCPracPomer.Control = Me.BLookUpEditXpcPracPomer
        Me.LCPracPomer.Location = New System.Drawing.Point(302, 94)
        Me.LCPracPomer.Name = "LCPracPomer"
        Me.LCPracPomer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPracPomer.Size = New System.Drawing.Size(246, 24)
        Me.LCPracPomer.Text = "Vyrovnanie dane vykonať na PP"
        Me.LCPracPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPracPomer.TextSize = New System.Drawing.Size(154, 13)
        Me.LCPracPomer.TextToControlDistance = 5
        '
        'CLDatumVykonanieRZD
        '
        Me.CLDatumVykonanieRZD.Control = Me.BDateEditDatumRZD
        Me.CLDatumVykonanieRZD.Location = New System.Drawing.Point(0, 94)
        Me.CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        Me.CLDatumVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.CLDatumVykonanieRZD.Size = New System.Drawing.Size(302, 24)
        Me.CLDatumVykonanieRZD.Text = "Dátum vykonania RZD"
        Me.CLDatumVykonanieRZD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CLDatumVykonanieRZD.TextSize = New System.Drawing.Size(106, 13)
        Me.CLDatumVykonanieRZD.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(222, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(326, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(574, 770)
        Me.LayoutControlGroup3.Text = "RZD"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LCUhrnPrijmov, Me.EmptySpaceItem2, Me.LCZTohoDohody, Me.LCUhrnPoistneho, Me.LCSocialne, Me.SimpleLabelItem2, Me.LCZdravotne, Me.LCZakladDane01, Me.LCSumaZdravotnik, Me.LCZakladDane03, Me.LCNaDanovnika, Me.SimpleLabelItem1, Me.LCNaManzelku, Me.LCSDS, Me.LCDDS, Me.LCNezdanitelneSpolu, Me.LCZdanitelnaMzda, Me.LCDan, Me.LCZDNaZamPremiu, Me.EmptySpaceItem3, Me.LCPocMesZamPremia, Me.LCZamestnaneckaPremia, Me.LCZamPremiaNesprVypl, Me.LCNarokNaDB, Me.LCDBVyplateny, Me.LCDBNaVyplatenie, Me.LCDBNaVyplatenieZnizODan, Me.LCDBNaVybratie, Me.LCUhrnPreddavkov, Me.LCNedoplatokDane, Me.LCPreplatokDane, Me.LCDanNaUhradu, Me.LCDanovyPreplatok, Me.LCZamtelVyberieSumu, Me.LCZamtelVyplatiSumu, Me.LayoutControlItem16, Me.LayoutControlItem1, Me.EmptySpaceItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(574, 770)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(60, 744)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCUhrnPrijmov
        '
        Me.LCUhrnPrijmov.Control = Me.BCalcEditUhrnPrijmov
        Me.LCUhrnPrijmov.Location = New System.Drawing.Point(60, 0)
        Me.LCUhrnPrijmov.Name = "LCUhrnPrijmov"
        Me.LCUhrnPrijmov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPrijmov.Size = New System.Drawing.Size(378, 24)
        Me.LCUhrnPrijmov.Text = "Úhrn príjmov"
        Me.LCUhrnPrijmov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPrijmov.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPrijmov.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(60, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(59, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCZTohoDohody
        '
        Me.LCZTohoDohody.Control = Me.BCalcEditUhrnDohody
        Me.LCZTohoDohody.Location = New System.Drawing.Point(119, 24)
        Me.LCZTohoDohody.Name = "LCZTohoDohody"
        Me.LCZTohoDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZTohoDohody.Size = New System.Drawing.Size(319, 24)
        Me.LCZTohoDohody.Text = "z toho dohody"
        Me.LCZTohoDohody.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZTohoDohody.TextSize = New System.Drawing.Size(182, 13)
        Me.LCZTohoDohody.TextToControlDistance = 5
        '
        'LCUhrnPoistneho
        '
        Me.LCUhrnPoistneho.Control = Me.BCalcEditPoistne
        Me.LCUhrnPoistneho.Location = New System.Drawing.Point(60, 48)
        Me.LCUhrnPoistneho.Name = "LCUhrnPoistneho"
        Me.LCUhrnPoistneho.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPoistneho.Size = New System.Drawing.Size(378, 24)
        Me.LCUhrnPoistneho.Text = "Úhrn poistného"
        Me.LCUhrnPoistneho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPoistneho.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPoistneho.TextToControlDistance = 5
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(129, 72)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(309, 24)
        Me.LCSocialne.Text = "sociálne poistenie"
        Me.LCSocialne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSocialne.TextSize = New System.Drawing.Size(172, 13)
        Me.LCSocialne.TextToControlDistance = 5
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(60, 72)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(69, 48)
        Me.SimpleLabelItem2.Text = "z toho"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(129, 96)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(309, 24)
        Me.LCZdravotne.Text = "zdravotné poistenie"
        Me.LCZdravotne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdravotne.TextSize = New System.Drawing.Size(172, 13)
        Me.LCZdravotne.TextToControlDistance = 5
        '
        'LCZakladDane01
        '
        Me.LCZakladDane01.Control = Me.BCalcEditZakladDane01
        Me.LCZakladDane01.Location = New System.Drawing.Point(60, 120)
        Me.LCZakladDane01.Name = "LCZakladDane01"
        Me.LCZakladDane01.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane01.Size = New System.Drawing.Size(378, 24)
        Me.LCZakladDane01.Text = "Základ dane"
        Me.LCZakladDane01.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane01.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZakladDane01.TextToControlDistance = 5
        '
        'LCSumaZdravotnik
        '
        Me.LCSumaZdravotnik.Control = Me.BCalcEditSumaZdravPracovnika
        Me.LCSumaZdravotnik.Location = New System.Drawing.Point(60, 144)
        Me.LCSumaZdravotnik.Name = "LCSumaZdravotnik"
        Me.LCSumaZdravotnik.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSumaZdravotnik.Size = New System.Drawing.Size(378, 24)
        Me.LCSumaZdravotnik.Text = "Suma úhrad zdrav.prac."
        Me.LCSumaZdravotnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSumaZdravotnik.TextSize = New System.Drawing.Size(241, 13)
        Me.LCSumaZdravotnik.TextToControlDistance = 5
        '
        'LCZakladDane03
        '
        Me.LCZakladDane03.Control = Me.BCalcEditZakladDane
        Me.LCZakladDane03.Location = New System.Drawing.Point(60, 168)
        Me.LCZakladDane03.Name = "LCZakladDane03"
        Me.LCZakladDane03.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane03.Size = New System.Drawing.Size(378, 24)
        Me.LCZakladDane03.Text = "Základ dane"
        Me.LCZakladDane03.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane03.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZakladDane03.TextToControlDistance = 5
        '
        'LCNaDanovnika
        '
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(129, 192)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaDanovnika.Size = New System.Drawing.Size(309, 24)
        Me.LCNaDanovnika.Text = "na daňovníka"
        Me.LCNaDanovnika.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaDanovnika.TextSize = New System.Drawing.Size(172, 13)
        Me.LCNaDanovnika.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(60, 192)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(69, 120)
        Me.SimpleLabelItem1.Text = "z toho"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LCNaManzelku
        '
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(129, 216)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaManzelku.Size = New System.Drawing.Size(309, 24)
        Me.LCNaManzelku.Text = "na manželku(la)"
        Me.LCNaManzelku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(172, 13)
        Me.LCNaManzelku.TextToControlDistance = 5
        '
        'LCSDS
        '
        Me.LCSDS.Control = Me.BCalcEditPrispevkySDS
        Me.LCSDS.Location = New System.Drawing.Point(129, 240)
        Me.LCSDS.Name = "LCSDS"
        Me.LCSDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSDS.Size = New System.Drawing.Size(309, 24)
        Me.LCSDS.Text = "príspevky SDS"
        Me.LCSDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSDS.TextSize = New System.Drawing.Size(172, 13)
        Me.LCSDS.TextToControlDistance = 5
        '
        'LCDDS
        '
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(129, 264)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDDS.Size = New System.Drawing.Size(309, 24)
        Me.LCDDS.Text = "príspevky DDS"
        Me.LCDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDDS.TextSize = New System.Drawing.Size(172, 13)
        Me.LCDDS.TextToControlDistance = 5
        '
        'LCNezdanitelneSpolu
        '
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(129, 288)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(309, 24)
        Me.LCNezdanitelneSpolu.Text = "SPOLU:"
        Me.LCNezdanitelneSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(172, 13)
        Me.LCNezdanitelneSpolu.TextToControlDistance = 5
        '
        'LCZdanitelnaMzda
        '
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(60, 312)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(378, 24)
        Me.LCZdanitelnaMzda.Text = "Zdaniteľná mzda"
        Me.LCZdanitelnaMzda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdanitelnaMzda.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZdanitelnaMzda.TextToControlDistance = 5
        '
        'LCDan
        '
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(60, 336)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDan.Size = New System.Drawing.Size(378, 24)
        Me.LCDan.Text = "Daň"
        Me.LCDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDan.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDan.TextToControlDistance = 5
        '
        'LCZDNaZamPremiu
        '
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(60, 360)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(378, 24)
        Me.LCZDNaZamPremiu.Text = "Základ dane na uplatnenie zamestnaneckej prémie"
        Me.LCZDNaZamPremiu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZDNaZamPremiu.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(438, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(110, 192)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCPocMesZamPremia
        '
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(60, 384)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(378, 24)
        Me.LCPocMesZamPremia.Text = "Počet mesiacov na uplatnenie zam. prémie"
        Me.LCPocMesZamPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(241, 13)
        Me.LCPocMesZamPremia.TextToControlDistance = 5
        '
        'LCZamestnaneckaPremia
        '
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(60, 408)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(378, 24)
        Me.LCZamestnaneckaPremia.Text = "Zamestnanecká prémia"
        Me.LCZamestnaneckaPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamestnaneckaPremia.TextToControlDistance = 5
        '
        'LCZamPremiaNesprVypl
        '
        Me.LCZamPremiaNesprVypl.Control = Me.BCalcEditSumaNesprVyplZamPremie
        Me.LCZamPremiaNesprVypl.Location = New System.Drawing.Point(60, 432)
        Me.LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        Me.LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamPremiaNesprVypl.Size = New System.Drawing.Size(378, 24)
        Me.LCZamPremiaNesprVypl.Text = "Suma zam. prémie nesprávne vyplatenej"
        Me.LCZamPremiaNesprVypl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamPremiaNesprVypl.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamPremiaNesprVypl.TextToControlDistance = 5
        '
        'LCNarokNaDB
        '
        Me.LCNarokNaDB.Control = Me.BCalcEditNarokNaDB
        Me.LCNarokNaDB.Location = New System.Drawing.Point(60, 456)
        Me.LCNarokNaDB.Name = "LCNarokNaDB"
        Me.LCNarokNaDB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNarokNaDB.Size = New System.Drawing.Size(378, 24)
        Me.LCNarokNaDB.Text = "Nárok na daňový bonus"
        Me.LCNarokNaDB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNarokNaDB.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNarokNaDB.TextToControlDistance = 5
        '
        'LCDBVyplateny
        '
        Me.LCDBVyplateny.Control = Me.BCalcEditDBVyplateny
        Me.LCDBVyplateny.Location = New System.Drawing.Point(60, 480)
        Me.LCDBVyplateny.Name = "LCDBVyplateny"
        Me.LCDBVyplateny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBVyplateny.Size = New System.Drawing.Size(378, 24)
        Me.LCDBVyplateny.Text = "Daňový bonus priznaný a vyplatený"
        Me.LCDBVyplateny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBVyplateny.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBVyplateny.TextToControlDistance = 5
        '
        'LCDBNaVyplatenie
        '
        Me.LCDBNaVyplatenie.Control = Me.BCalcEditDBNaVyplatenie
        Me.LCDBNaVyplatenie.Location = New System.Drawing.Point(60, 504)
        Me.LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        Me.LCDBNaVyplatenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenie.Size = New System.Drawing.Size(378, 24)
        Me.LCDBNaVyplatenie.Text = "Daňový bonus na vyplatenie"
        Me.LCDBNaVyplatenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenie.TextToControlDistance = 5
        '
        'LCDBNaVyplatenieZnizODan
        '
        Me.LCDBNaVyplatenieZnizODan.Control = Me.BCalcEditDBNaVyplZnizODan
        Me.LCDBNaVyplatenieZnizODan.Location = New System.Drawing.Point(60, 528)
        Me.LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        Me.LCDBNaVyplatenieZnizODan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenieZnizODan.Size = New System.Drawing.Size(378, 24)
        Me.LCDBNaVyplatenieZnizODan.Text = "Daňový bonus na vyplatenie znižený o daň"
        Me.LCDBNaVyplatenieZnizODan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenieZnizODan.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenieZnizODan.TextToControlDistance = 5
        '
        'LCDBNaVybratie
        '
        Me.LCDBNaVybratie.Control = Me.BCalcEditDBNaVybratie
        Me.LCDBNaVybratie.Location = New System.Drawing.Point(60, 552)
        Me.LCDBNaVybratie.Name = "LCDBNaVybratie"
        Me.LCDBNaVybratie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVybratie.Size = New System.Drawing.Size(378, 24)
        Me.LCDBNaVybratie.Text = "Daňový bonus na vybratie"
        Me.LCDBNaVybratie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVybratie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVybratie.TextToControlDistance = 5
        '
        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(60, 576)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(378, 24)
        Me.LCUhrnPreddavkov.Text = "Úhrn preddavkov na daň"
        Me.LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPreddavkov.TextToControlDistance = 5
        '
        'LCNedoplatokDane
        '
        Me.LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
        Me.LCNedoplatokDane.Location = New System.Drawing.Point(60, 600)
        Me.LCNedoplatokDane.Name = "LCNedoplatokDane"
        Me.LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNedoplatokDane.Size = New System.Drawing.Size(378, 24)
        Me.LCNedoplatokDane.Text = "Nedoplatok dane"
        Me.LCNedoplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNedoplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNedoplatokDane.TextToControlDistance = 5
        '
        'LCPreplatokDane
        '
        Me.LCPreplatokDane.Control = Me.BCalcEditPreplatokDane
        Me.LCPreplatokDane.Location = New System.Drawing.Point(60, 624)
        Me.LCPreplatokDane.Name = "LCPreplatokDane"
        Me.LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPreplatokDane.Size = New System.Drawing.Size(378, 24)
        Me.LCPreplatokDane.Text = "Preplatok dane"
        Me.LCPreplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPreplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCPreplatokDane.TextToControlDistance = 5
        '
        'LCDanNaUhradu
        '
        Me.LCDanNaUhradu.Control = Me.BCalcEditDanNaUhradu
        Me.LCDanNaUhradu.Location = New System.Drawing.Point(60, 648)
        Me.LCDanNaUhradu.Name = "LCDanNaUhradu"
        Me.LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanNaUhradu.Size = New System.Drawing.Size(378, 24)
        Me.LCDanNaUhradu.Text = "Daň na úhradu"
        Me.LCDanNaUhradu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanNaUhradu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanNaUhradu.TextToControlDistance = 5
        '
        'LCDanovyPreplatok
        '
        Me.LCDanovyPreplatok.Control = Me.BCalcEditDanovyPreplatok
        Me.LCDanovyPreplatok.Location = New System.Drawing.Point(60, 672)
        Me.LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        Me.LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanovyPreplatok.Size = New System.Drawing.Size(378, 24)
        Me.LCDanovyPreplatok.Text = "Daňový preplatok"
        Me.LCDanovyPreplatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanovyPreplatok.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanovyPreplatok.TextToControlDistance = 5
        '
        'LCZamtelVyberieSumu
        '
        Me.LCZamtelVyberieSumu.Control = Me.BCalcEditZamtelVyberie
        Me.LCZamtelVyberieSumu.Location = New System.Drawing.Point(60, 696)
        Me.LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        Me.LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyberieSumu.Size = New System.Drawing.Size(378, 24)
        Me.LCZamtelVyberieSumu.Text = "Zamestnávateľ vyberie od zamestnanca sumu"
        Me.LCZamtelVyberieSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyberieSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyberieSumu.TextToControlDistance = 5
        '
        'LCZamtelVyplatiSumu
        '
        Me.LCZamtelVyplatiSumu.Control = Me.BCalcEditZamtelVyplati
        Me.LCZamtelVyplatiSumu.Location = New System.Drawing.Point(60, 720)
        Me.LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        Me.LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyplatiSumu.Size = New System.Drawing.Size(378, 24)
        Me.LCZamtelVyplatiSumu.Text = "Zamestnávateľ vyplati zamestnancovi sumu"
        Me.LCZamtelVyplatiSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyplatiSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyplatiSumu.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonPrepocitaj
        Me.LayoutControlItem16.Location = New System.Drawing.Point(438, 712)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(110, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditUzamkniNCZD
        Me.LayoutControlItem1.Location = New System.Drawing.Point(438, 192)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(110, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(438, 221)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(110, 491)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditRZD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(599, 497)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditRZD"
        Me.RokVisible = True
        Me.Text = "Ročné zúčtovanie dane"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUzamkniNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVykonaneRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZiadostRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZnizenieSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaManzelku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaDanovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnDohody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPrijmov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZiadostRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLDatumVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNarokNaDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBVyplateny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVybratie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNedoplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPreplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanNaUhradu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
