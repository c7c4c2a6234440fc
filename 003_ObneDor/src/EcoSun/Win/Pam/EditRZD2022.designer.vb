Namespace EcoSun.Win.Pam
Partial Class EditRZD2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná Dizajnérom Windows Forms
    'Upravovať ju môžete pomocou Dizajnéra Windows Forms.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZD2023))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNarokNaDBzamok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditZakladDane01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaZdravPracovnika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkySDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokDbNovy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokDbPovodny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPosielaDvePercenta = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetMesiacovDB = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetDeti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumDoruceniaRZD = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocetMesManzel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemManzelky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanZnizenaOBonusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditBonusNaZaplUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokNaBonusNaUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanZnizODanBonus = New ObneDor.Fw.Win.bCalcEdit()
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
        Me.BCalcEditDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdanitelneMzda = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkyDDS = New ObneDor.Fw.Win.bCalcEdit()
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
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciLabelOdoslanePotvrdenie = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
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
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamPremiaNesprVypl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokDbNovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokDbPovodny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMesiacovDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLabelOdoslanePotvrdenie, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 555)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(884, 9)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNarokNaDBzamok)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDane01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaZdravPracovnika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkySDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokDbNovy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokDbPovodny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosielaDvePercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetMesiacovDB)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDeti)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDoruceniaRZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetMesManzel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemManzelky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanZnizenaOBonusy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBonusNaZaplUroky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokNaBonusNaUroky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanZnizODanBonus)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDan)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdanitelneMzda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkyDDS)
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
        Me.BLayoutControl1.LayoutVersion = "8"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1207, 159, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(884, 531)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditNarokNaDBzamok
        '
        Me.BCheckEditNarokNaDBzamok.EnterIndex = 0
        Me.BCheckEditNarokNaDBzamok.EnterStop = False
        Me.BCheckEditNarokNaDBzamok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNarokNaDBzamok.Location = New System.Drawing.Point(758, 72)
        Me.BCheckEditNarokNaDBzamok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNarokNaDBzamok.Name = "BCheckEditNarokNaDBzamok"
        Me.BCheckEditNarokNaDBzamok.Properties.Caption = "Uzamkni"
        Me.BCheckEditNarokNaDBzamok.Size = New System.Drawing.Size(89, 20)
        Me.BCheckEditNarokNaDBzamok.StyleController = Me.BLayoutControl1
        Me.BCheckEditNarokNaDBzamok.TabIndex = 49
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabel1.ForeColor = System.Drawing.Color.Red
        Me.BLabel1.Location = New System.Drawing.Point(355, 43)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(492, 20)
        Me.BLabel1.TabIndex = 48
        Me.BLabel1.Text = "Zamestnancovi bolo odoslané potvrdenie pre RZD!"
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
        Me.BCalcEditSumaZdravPracovnika.Location = New System.Drawing.Point(326, 159)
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
        'BCalcEditPrispevkySDS
        '
        Me.BCalcEditPrispevkySDS.EnterIndex = 0
        Me.BCalcEditPrispevkySDS.EnterStop = False
        Me.BCalcEditPrispevkySDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkySDS.Location = New System.Drawing.Point(326, 231)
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
        'BCalcEditNarokDbNovy
        '
        Me.BCalcEditNarokDbNovy.EnterIndex = 0
        Me.BCalcEditNarokDbNovy.EnterStop = False
        Me.BCalcEditNarokDbNovy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokDbNovy.Location = New System.Drawing.Point(746, 99)
        Me.BCalcEditNarokDbNovy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokDbNovy.Name = "BCalcEditNarokDbNovy"
        Me.BCalcEditNarokDbNovy.NemenitDisabledColor = False
        Me.BCalcEditNarokDbNovy.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokDbNovy.NezobrazovatNulu = False
        Me.BCalcEditNarokDbNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokDbNovy.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokDbNovy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokDbNovy.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokDbNovy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokDbNovy.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNarokDbNovy.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditNarokDbNovy.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokDbNovy.TabIndex = 30
        Me.BCalcEditNarokDbNovy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokDbPovodny
        '
        Me.BCalcEditNarokDbPovodny.EnterIndex = 0
        Me.BCalcEditNarokDbPovodny.EnterStop = False
        Me.BCalcEditNarokDbPovodny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokDbPovodny.Location = New System.Drawing.Point(558, 99)
        Me.BCalcEditNarokDbPovodny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokDbPovodny.Name = "BCalcEditNarokDbPovodny"
        Me.BCalcEditNarokDbPovodny.NemenitDisabledColor = False
        Me.BCalcEditNarokDbPovodny.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokDbPovodny.NezobrazovatNulu = False
        Me.BCalcEditNarokDbPovodny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokDbPovodny.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokDbPovodny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokDbPovodny.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokDbPovodny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokDbPovodny.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNarokDbPovodny.Size = New System.Drawing.Size(78, 20)
        Me.BCalcEditNarokDbPovodny.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokDbPovodny.TabIndex = 29
        Me.BCalcEditNarokDbPovodny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPosielaDvePercenta
        '
        Me.BCheckEditPosielaDvePercenta.EnterIndex = 0
        Me.BCheckEditPosielaDvePercenta.EnterStop = False
        Me.BCheckEditPosielaDvePercenta.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPosielaDvePercenta.Location = New System.Drawing.Point(20, 169)
        Me.BCheckEditPosielaDvePercenta.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPosielaDvePercenta.Name = "BCheckEditPosielaDvePercenta"
        Me.BCheckEditPosielaDvePercenta.Properties.Caption = "Žiadosť o poukázaní daní do výšky 2% alebo 3%"
        Me.BCheckEditPosielaDvePercenta.Size = New System.Drawing.Size(257, 20)
        Me.BCheckEditPosielaDvePercenta.StyleController = Me.BLayoutControl1
        Me.BCheckEditPosielaDvePercenta.TabIndex = 8
        '
        'BCalcEditPocetMesiacovDB
        '
        Me.BCalcEditPocetMesiacovDB.EnterIndex = 0
        Me.BCalcEditPocetMesiacovDB.EnterStop = False
        Me.BCalcEditPocetMesiacovDB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesiacovDB.Location = New System.Drawing.Point(746, 126)
        Me.BCalcEditPocetMesiacovDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesiacovDB.Name = "BCalcEditPocetMesiacovDB"
        Me.BCalcEditPocetMesiacovDB.NemenitDisabledColor = False
        Me.BCalcEditPocetMesiacovDB.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesiacovDB.NezobrazovatNulu = False
        Me.BCalcEditPocetMesiacovDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesiacovDB.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditPocetMesiacovDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesiacovDB.TabIndex = 32
        Me.BCalcEditPocetMesiacovDB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetDeti
        '
        Me.BCalcEditPocetDeti.EnterIndex = 0
        Me.BCalcEditPocetDeti.EnterStop = False
        Me.BCalcEditPocetDeti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDeti.Location = New System.Drawing.Point(586, 126)
        Me.BCalcEditPocetDeti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDeti.Name = "BCalcEditPocetDeti"
        Me.BCalcEditPocetDeti.NemenitDisabledColor = False
        Me.BCalcEditPocetDeti.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDeti.NezobrazovatNulu = False
        Me.BCalcEditPocetDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDeti.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPocetDeti.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDeti.TabIndex = 31
        Me.BCalcEditPocetDeti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumDoruceniaRZD
        '
        Me.BDateEditDatumDoruceniaRZD.EditValue = Nothing
        Me.BDateEditDatumDoruceniaRZD.EnterIndex = 0
        Me.BDateEditDatumDoruceniaRZD.EnterStop = False
        Me.BDateEditDatumDoruceniaRZD.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDoruceniaRZD.Location = New System.Drawing.Point(603, 118)
        Me.BDateEditDatumDoruceniaRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDoruceniaRZD.Name = "BDateEditDatumDoruceniaRZD"
        Me.BDateEditDatumDoruceniaRZD.NoUpAndDown = True
        Me.BDateEditDatumDoruceniaRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoruceniaRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDoruceniaRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDoruceniaRZD.Size = New System.Drawing.Size(244, 20)
        Me.BDateEditDatumDoruceniaRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDoruceniaRZD.TabIndex = 45
        '
        'BCalcEditPocetMesManzel
        '
        Me.BCalcEditPocetMesManzel.EnterIndex = 0
        Me.BCalcEditPocetMesManzel.EnterStop = False
        Me.BCalcEditPocetMesManzel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesManzel.Location = New System.Drawing.Point(349, 241)
        Me.BCalcEditPocetMesManzel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesManzel.Name = "BCalcEditPocetMesManzel"
        Me.BCalcEditPocetMesManzel.NemenitDisabledColor = False
        Me.BCalcEditPocetMesManzel.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesManzel.NezobrazovatNulu = False
        Me.BCalcEditPocetMesManzel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesManzel.Size = New System.Drawing.Size(86, 20)
        Me.BCalcEditPocetMesManzel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesManzel.TabIndex = 16
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
