Namespace EcoSun.Win.Pam
Partial Class EditRZD2019
    Inherits ObneDor.Fw.Win._frmEditDetail

    'POZOR: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže byť modifikovaná pomocou programu Windows Form Designer.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZD2019))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPocetMesManzel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemManzelky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKupeleRodina = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanZnizenaOBonusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditBonusNaZaplUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokNaBonusNaUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanZnizODanBonus = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKupelnaStarost = New ObneDor.Fw.Win.bCalcEdit()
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
        Me.LCZakladDane01 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSumaZdravotnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCUhrnPrijmov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZTohoDohody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPoistneho = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSocialne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZdravotne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZakladDane03 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNaDanovnika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LCNaManzelku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNezdanitelneSpolu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZdanitelnaMzda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZDNaZamPremiu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPocMesZamPremia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamestnaneckaPremia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNarokNaDB = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBVyplateny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVyplatenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVyplatenieZnizODan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDBNaVybratie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPreddavkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNedoplatokDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPreplatokDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanNaUhradu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanovyPreplatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamtelVyberieSumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamtelVyplatiSumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamPremiaNesprVypl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKupeleRodina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKupelnaStarost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNarokNaDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBVyplateny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDBNaVybratie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNedoplatokDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPreplatokDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanNaUhradu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 529)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(884, 44)
        Me.UcStyriEditTlacitka1.TabIndex = 45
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetMesManzel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemManzelky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKupeleRodina)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanZnizenaOBonusy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBonusNaZaplUroky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokNaBonusNaUroky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanZnizODanBonus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKupelnaStarost)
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
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCZakladDane01, Me.LCSumaZdravotnik, Me.LCSDS})
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1207, 159, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(884, 498)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditPocetMesManzel
        '
        Me.BCalcEditPocetMesManzel.EnterIndex = 0
        Me.BCalcEditPocetMesManzel.EnterStop = False
        Me.BCalcEditPocetMesManzel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesManzel.Location = New System.Drawing.Point(364, 207)
        Me.BCalcEditPocetMesManzel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesManzel.Name = "BCalcEditPocetMesManzel"
        Me.BCalcEditPocetMesManzel.NemenitDisabledColor = False
        Me.BCalcEditPocetMesManzel.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesManzel.NezobrazovatNulu = False
        Me.BCalcEditPocetMesManzel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesManzel.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPocetMesManzel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesManzel.TabIndex = 16
        Me.BCalcEditPocetMesManzel.ToolTip = """Počet mesiacov príjmu manželky(la)."
        Me.BCalcEditPocetMesManzel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemManzelky
        '
        Me.BCalcEditPrijemManzelky.EnterIndex = 0
        Me.BCalcEditPrijemManzelky.EnterStop = False
        Me.BCalcEditPrijemManzelky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemManzelky.Location = New System.Drawing.Point(255, 207)
        Me.BCalcEditPrijemManzelky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemManzelky.Name = "BCalcEditPrijemManzelky"
        Me.BCalcEditPrijemManzelky.NemenitDisabledColor = False
        Me.BCalcEditPrijemManzelky.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemManzelky.NezobrazovatNulu = False
        Me.BCalcEditPrijemManzelky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemManzelky.Size = New System.Drawing.Size(99, 20)
        Me.BCalcEditPrijemManzelky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemManzelky.TabIndex = 15
        Me.BCalcEditPrijemManzelky.ToolTip = "Príjem manželky(la)"
        Me.BCalcEditPrijemManzelky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKupeleRodina
        '
        Me.BCalcEditKupeleRodina.EnterIndex = 0
        Me.BCalcEditKupeleRodina.EnterStop = False
        Me.BCalcEditKupeleRodina.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKupeleRodina.Location = New System.Drawing.Point(255, 303)
        Me.BCalcEditKupeleRodina.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKupeleRodina.Name = "BCalcEditKupeleRodina"
        Me.BCalcEditKupeleRodina.NemenitDisabledColor = False
        Me.BCalcEditKupeleRodina.NezobrazovatKalkulacku = True
        Me.BCalcEditKupeleRodina.NezobrazovatNulu = False
        Me.BCalcEditKupeleRodina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKupeleRodina.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditKupeleRodina.StyleController = Me.BLayoutControl1
        Me.BCalcEditKupeleRodina.TabIndex = 20
        Me.BCalcEditKupeleRodina.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanZnizenaOBonusy
        '
        Me.BCalcEditDanZnizenaOBonusy.EnterIndex = 0
        Me.BCalcEditDanZnizenaOBonusy.EnterStop = False
        Me.BCalcEditDanZnizenaOBonusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanZnizenaOBonusy.Location = New System.Drawing.Point(683, 255)
        Me.BCalcEditDanZnizenaOBonusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanZnizenaOBonusy.Name = "BCalcEditDanZnizenaOBonusy"
        Me.BCalcEditDanZnizenaOBonusy.NemenitDisabledColor = False
        Me.BCalcEditDanZnizenaOBonusy.NezobrazovatKalkulacku = True
        Me.BCalcEditDanZnizenaOBonusy.NezobrazovatNulu = False
        Me.BCalcEditDanZnizenaOBonusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanZnizenaOBonusy.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditDanZnizenaOBonusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanZnizenaOBonusy.TabIndex = 36
        Me.BCalcEditDanZnizenaOBonusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditBonusNaZaplUroky
        '
        Me.BCalcEditBonusNaZaplUroky.EnterIndex = 0
        Me.BCalcEditBonusNaZaplUroky.EnterStop = False
        Me.BCalcEditBonusNaZaplUroky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBonusNaZaplUroky.Location = New System.Drawing.Point(683, 231)
        Me.BCalcEditBonusNaZaplUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBonusNaZaplUroky.Name = "BCalcEditBonusNaZaplUroky"
        Me.BCalcEditBonusNaZaplUroky.NemenitDisabledColor = False
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatNulu = False
        Me.BCalcEditBonusNaZaplUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBonusNaZaplUroky.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditBonusNaZaplUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditBonusNaZaplUroky.TabIndex = 35
        Me.BCalcEditBonusNaZaplUroky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokNaBonusNaUroky
        '
        Me.BCalcEditNarokNaBonusNaUroky.EnterIndex = 0
        Me.BCalcEditNarokNaBonusNaUroky.EnterStop = False
        Me.BCalcEditNarokNaBonusNaUroky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokNaBonusNaUroky.Location = New System.Drawing.Point(683, 207)
        Me.BCalcEditNarokNaBonusNaUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaBonusNaUroky.Name = "BCalcEditNarokNaBonusNaUroky"
        Me.BCalcEditNarokNaBonusNaUroky.NemenitDisabledColor = False
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatNulu = False
        Me.BCalcEditNarokNaBonusNaUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaBonusNaUroky.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditNarokNaBonusNaUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaBonusNaUroky.TabIndex = 34
        Me.BCalcEditNarokNaBonusNaUroky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanZnizODanBonus
        '
        Me.BCalcEditDanZnizODanBonus.EnterIndex = 0
        Me.BCalcEditDanZnizODanBonus.EnterStop = False
        Me.BCalcEditDanZnizODanBonus.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanZnizODanBonus.Location = New System.Drawing.Point(683, 183)
        Me.BCalcEditDanZnizODanBonus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanZnizODanBonus.Name = "BCalcEditDanZnizODanBonus"
        Me.BCalcEditDanZnizODanBonus.NemenitDisabledColor = False
        Me.BCalcEditDanZnizODanBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditDanZnizODanBonus.NezobrazovatNulu = False
        Me.BCalcEditDanZnizODanBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanZnizODanBonus.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditDanZnizODanBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanZnizODanBonus.TabIndex = 33
        Me.BCalcEditDanZnizODanBonus.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKupelnaStarost
        '
        Me.BCalcEditKupelnaStarost.EnterIndex = 0
        Me.BCalcEditKupelnaStarost.EnterStop = False
        Me.BCalcEditKupelnaStarost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKupelnaStarost.Location = New System.Drawing.Point(255, 279)
        Me.BCalcEditKupelnaStarost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKupelnaStarost.Name = "BCalcEditKupelnaStarost"
        Me.BCalcEditKupelnaStarost.NemenitDisabledColor = False
        Me.BCalcEditKupelnaStarost.NezobrazovatKalkulacku = True
        Me.BCalcEditKupelnaStarost.NezobrazovatNulu = False
        Me.BCalcEditKupelnaStarost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKupelnaStarost.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditKupelnaStarost.StyleController = Me.BLayoutControl1
        Me.BCalcEditKupelnaStarost.TabIndex = 19
        Me.BCalcEditKupelnaStarost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditUzamkniNCZD
        '
        Me.BCheckEditUzamkniNCZD.EnterIndex = 0
        Me.BCheckEditUzamkniNCZD.EnterStop = False
        Me.BCheckEditUzamkniNCZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUzamkniNCZD.Location = New System.Drawing.Point(393, 183)
        Me.BCheckEditUzamkniNCZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzamkniNCZD.Name = "BCheckEditUzamkniNCZD"
        Me.BCheckEditUzamkniNCZD.Properties.Caption = ""
        Me.BCheckEditUzamkniNCZD.Size = New System.Drawing.Size(21, 19)
        Me.BCheckEditUzamkniNCZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditUzamkniNCZD.TabIndex = 14
        '
        'BLookUpEditXpcPracPomer
        '
        Me.BLookUpEditXpcPracPomer.DajLenPrezeranie = False
        Me.BLookUpEditXpcPracPomer.EditValueObject = Nothing
        Me.BLookUpEditXpcPracPomer.EnterIndex = 0
        Me.BLookUpEditXpcPracPomer.EnterStop = False
        Me.BLookUpEditXpcPracPomer.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcPracPomer.Location = New System.Drawing.Point(637, 133)
        Me.BLookUpEditXpcPracPomer.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPracPomer.Name = "BLookUpEditXpcPracPomer"
        Me.BLookUpEditXpcPracPomer.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPracPomer.NoUpAndDown = True
        Me.BLookUpEditXpcPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPracPomer.Size = New System.Drawing.Size(206, 20)
        Me.BLookUpEditXpcPracPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPracPomer.TabIndex = 6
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
        Me.BDateEditDatumRZD.Size = New System.Drawing.Size(337, 20)
        Me.BDateEditDatumRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumRZD.TabIndex = 5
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
        Me.BCheckEditVykonaneRZD.Size = New System.Drawing.Size(823, 19)
        Me.BCheckEditVykonaneRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditVykonaneRZD.TabIndex = 4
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
        Me.BCheckEditZiadostRZD.Size = New System.Drawing.Size(823, 19)
        Me.BCheckEditZiadostRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadostRZD.TabIndex = 3
        '
        'BCalcEditZamtelVyplati
        '
        Me.BCalcEditZamtelVyplati.EnterIndex = 0
        Me.BCalcEditZamtelVyplati.EnterStop = False
        Me.BCalcEditZamtelVyplati.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyplati.Location = New System.Drawing.Point(683, 423)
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
        Me.BCalcEditZamtelVyplati.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditZamtelVyplati.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyplati.TabIndex = 43
        Me.BCalcEditZamtelVyplati.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamtelVyberie
        '
        Me.BCalcEditZamtelVyberie.EnterIndex = 0
        Me.BCalcEditZamtelVyberie.EnterStop = False
        Me.BCalcEditZamtelVyberie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyberie.Location = New System.Drawing.Point(683, 399)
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
        Me.BCalcEditZamtelVyberie.Size = New System.Drawing.Size(160, 20)
        Me.BCalcEditZamtelVyberie.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyberie.TabIndex = 42
        Me.BCalcEditZamtelVyberie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyPreplatok
        '
        Me.BCalcEditDanovyPreplatok.EnterIndex = 0
        Me.BCalcEditDanovyPreplatok.EnterStop = False
        Me.BCalcEditDanovyPreplatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyPreplatok.Location = New System.Drawing.Point(683, 375)
        Me.BCalcEditDanovyPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyPreplatok.Name = "BCalcEditDanovyPreplatok"
        Me.BCalcEditDanovyPreplatok.NemenitDisabledColor = False
        Me.BCalcEditDanovyPreplatok.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyPreplatok.NezobrazovatNulu = False
        Me.BCalcEditDanovyPreplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatString = "n2"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
End Namespace
