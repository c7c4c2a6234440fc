Namespace EcoSun.Win.Pam
Partial Class EditRZD2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Pri úpravách použite program Windows Form Designer. Nepoužívajte
    'editor programového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZD2025))
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditZakladDane01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaZdravPracovnika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkySDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNarokNaDBzamok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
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
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMesiacovDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUzamkniNCZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 531)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(884, 46)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDane01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaZdravPracovnika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkySDS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNarokNaDBzamok)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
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
        Me.BLayoutControl1.Size = New System.Drawing.Size(884, 507)
        Me.BLayoutControl1.TabIndex = 46
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        Me.BCalcEditZakladDane01.Properties.MaskSettings.Set("mask", "n2")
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
        Me.BCalcEditSumaZdravPracovnika.Properties.MaskSettings.Set("mask", "n2")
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
        Me.BCalcEditPrispevkySDS.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPrispevkySDS.Size = New System.Drawing.Size(122, 20)
        Me.BCalcEditPrispevkySDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkySDS.TabIndex = 16
        Me.BCalcEditPrispevkySDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNarokNaDBzamok
        '
        Me.BCheckEditNarokNaDBzamok.EnterIndex = 0
        Me.BCheckEditNarokNaDBzamok.EnterStop = False
        Me.BCheckEditNarokNaDBzamok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNarokNaDBzamok.Location = New System.Drawing.Point(773, 72)
        Me.BCheckEditNarokNaDBzamok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNarokNaDBzamok.Name = "BCheckEditNarokNaDBzamok"
        Me.BCheckEditNarokNaDBzamok.Properties.Caption = "Uzamkni"
        Me.BCheckEditNarokNaDBzamok.Size = New System.Drawing.Size(91, 20)
        Me.BCheckEditNarokNaDBzamok.StyleController = Me.BLayoutControl1
        Me.BCheckEditNarokNaDBzamok.TabIndex = 49
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabel1.ForeColor = System.Drawing.Color.Red
        Me.BLabel1.Location = New System.Drawing.Point(362, 43)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(502, 20)
        Me.BLabel1.TabIndex = 48
        Me.BLabel1.Text = "Zamestnancovi bolo odoslané potvrdenie pre RZD!"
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
        Me.BCheckEditPosielaDvePercenta.Size = New System.Drawing.Size(262, 20)
        Me.BCheckEditPosielaDvePercenta.StyleController = Me.BLayoutControl1
        Me.BCheckEditPosielaDvePercenta.TabIndex = 8
        '
        'BCalcEditPocetMesiacovDB
        '
        Me.BCalcEditPocetMesiacovDB.EnterIndex = 0
        Me.BCalcEditPocetMesiacovDB.EnterStop = False
        Me.BCalcEditPocetMesiacovDB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesiacovDB.Location = New System.Drawing.Point(738, 96)
        Me.BCalcEditPocetMesiacovDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesiacovDB.Name = "BCalcEditPocetMesiacovDB"
        Me.BCalcEditPocetMesiacovDB.NemenitDisabledColor = False
        Me.BCalcEditPocetMesiacovDB.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesiacovDB.NezobrazovatNulu = False
        Me.BCalcEditPocetMesiacovDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesiacovDB.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPocetMesiacovDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesiacovDB.TabIndex = 32
        Me.BCalcEditPocetMesiacovDB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetDeti
        '
        Me.BCalcEditPocetDeti.EnterIndex = 0
        Me.BCalcEditPocetDeti.EnterStop = False
        Me.BCalcEditPocetDeti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDeti.Location = New System.Drawing.Point(575, 96)
        Me.BCalcEditPocetDeti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDeti.Name = "BCalcEditPocetDeti"
        Me.BCalcEditPocetDeti.NemenitDisabledColor = False
        Me.BCalcEditPocetDeti.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDeti.NezobrazovatNulu = False
        Me.BCalcEditPocetDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDeti.Size = New System.Drawing.Size(74, 20)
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
        Me.BDateEditDatumDoruceniaRZD.Location = New System.Drawing.Point(612, 118)
        Me.BDateEditDatumDoruceniaRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDoruceniaRZD.Name = "BDateEditDatumDoruceniaRZD"
        Me.BDateEditDatumDoruceniaRZD.NoUpAndDown = True
        Me.BDateEditDatumDoruceniaRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoruceniaRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDoruceniaRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDoruceniaRZD.Size = New System.Drawing.Size(252, 20)
        Me.BDateEditDatumDoruceniaRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDoruceniaRZD.TabIndex = 45
        '
        'BCalcEditPocetMesManzel
        '
        Me.BCalcEditPocetMesManzel.EnterIndex = 0
        Me.BCalcEditPocetMesManzel.EnterStop = False
        Me.BCalcEditPocetMesManzel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesManzel.Location = New System.Drawing.Point(356, 241)
        Me.BCalcEditPocetMesManzel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesManzel.Name = "BCalcEditPocetMesManzel"
        Me.BCalcEditPocetMesManzel.NemenitDisabledColor = False
        Me.BCalcEditPocetMesManzel.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesManzel.NezobrazovatNulu = False
        Me.BCalcEditPocetMesManzel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesManzel.Size = New System.Drawing.Size(88, 20)
        Me.BCalcEditPocetMesManzel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesManzel.TabIndex = 16
        Me.BCalcEditPocetMesManzel.ToolTip = """Počet mesiacov nároku odpočtu manželky(la)."
        Me.BCalcEditPocetMesManzel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemManzelky
        '
        Me.BCalcEditPrijemManzelky.EnterIndex = 0
        Me.BCalcEditPrijemManzelky.EnterStop = False
        Me.BCalcEditPrijemManzelky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemManzelky.Location = New System.Drawing.Point(256, 240)
        Me.BCalcEditPrijemManzelky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemManzelky.Name = "BCalcEditPrijemManzelky"
        Me.BCalcEditPrijemManzelky.NemenitDisabledColor = False
        Me.BCalcEditPrijemManzelky.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemManzelky.NezobrazovatNulu = False
        Me.BCalcEditPrijemManzelky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemManzelky.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPrijemManzelky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemManzelky.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPrijemManzelky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemManzelky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPrijemManzelky.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditPrijemManzelky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemManzelky.TabIndex = 15
        Me.BCalcEditPrijemManzelky.ToolTip = "Príjem manželky(la)"
        Me.BCalcEditPrijemManzelky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanZnizenaOBonusy
        '
        Me.BCalcEditDanZnizenaOBonusy.EnterIndex = 0
        Me.BCalcEditDanZnizenaOBonusy.EnterStop = False
        Me.BCalcEditDanZnizenaOBonusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanZnizenaOBonusy.Location = New System.Drawing.Point(713, 288)
        Me.BCalcEditDanZnizenaOBonusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanZnizenaOBonusy.Name = "BCalcEditDanZnizenaOBonusy"
        Me.BCalcEditDanZnizenaOBonusy.NemenitDisabledColor = False
        Me.BCalcEditDanZnizenaOBonusy.NezobrazovatKalkulacku = True
        Me.BCalcEditDanZnizenaOBonusy.NezobrazovatNulu = False
        Me.BCalcEditDanZnizenaOBonusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanZnizenaOBonusy.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanZnizenaOBonusy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizenaOBonusy.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanZnizenaOBonusy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizenaOBonusy.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDanZnizenaOBonusy.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanZnizenaOBonusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanZnizenaOBonusy.TabIndex = 40
        Me.BCalcEditDanZnizenaOBonusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditBonusNaZaplUroky
        '
        Me.BCalcEditBonusNaZaplUroky.EnterIndex = 0
        Me.BCalcEditBonusNaZaplUroky.EnterStop = False
        Me.BCalcEditBonusNaZaplUroky.HodnotaAutomatickyPamatat = False
        ' The rest of the form (from this editor on) is in InitializeComponentPart2 to Part4, as in the other years' forms;
        ' the lines below them are another version's layout (its LayoutControlItem16 holds an editor, not Prepočítať, and it
        ' never adds BLayoutControl1 to the form), which the parts replace.
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        Exit Sub
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup4, Me.BLayoutControlItem9, Me.BLayoutControlItem1})
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 465)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(860, 3)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCZamestnanec, Me.LCZiadostRZD, Me.LCVykonanieRZD, Me.LCPracPomer, Me.CLDatumVykonanieRZD, Me.EmptySpaceItem6, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.LCZamPremiaNesprVypl, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.lciLabelOdoslanePotvrdenie})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(860, 414)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LCRok
        '
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(10, 66)
        Me.LCRok.MinSize = New System.Drawing.Size(140, 20)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Size = New System.Drawing.Size(140, 20)
        Me.LCRok.Text = "Rok:"
        Me.LCRok.TextSize = New System.Drawing.Size(110, 15)
        '
        'LCZamestnanec
        '
        Me.LCZamestnanec.Control = Me.BLookUpEditXpcZamestnanec
        Me.LCZamestnanec.Location = New System.Drawing.Point(10, 30)
        Me.LCZamestnanec.Name = "LCZamestnanec"
        Me.LCZamestnanec.Size = New System.Drawing.Size(333, 24)
        Me.LCZamestnanec.Text = "Zamestnanec:"
        Me.LCZamestnanec.TextSize = New System.Drawing.Size(110, 13)
        '
        'LCZiadostRZD
        '
        Me.LCZiadostRZD.Control = Me.BCheckEditZiadostRZD
        Me.LCZiadostRZD.Location = New System.Drawing.Point(200, 92)
        Me.LCZiadostRZD.MinSize = New System.Drawing.Size(100, 20)
        Me.LCZiadostRZD.Name = "LCZiadostRZD"
        Me.LCZiadostRZD.Size = New System.Drawing.Size(100, 20)
        Me.LCZiadostRZD.Text = "LCZiadostRZD"
        Me.LCZiadostRZD.TextLocation = DevExpress.Utils.Locations.Top
        Me.LCZiadostRZD.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZiadostRZD.TextVisible = False
        '
        'LCVykonanieRZD
        '
        Me.LCVykonanieRZD.Control = Me.BCheckEditVykonaneRZD
        Me.LCVykonanieRZD.Location = New System.Drawing.Point(200, 114)
        Me.LCVykonanieRZD.MinSize = New System.Drawing.Size(170, 20)
        Me.LCVykonanieRZD.Name = "LCVykonanieRZD"
        Me.LCVykonanieRZD.Size = New System.Drawing.Size(366, 20)
        Me.LCVykonanieRZD.Text = "Vykonanie RZD"
        Me.LCVykonanieRZD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.UseParentOptions
        Me.LCVykonanieRZD.TextSize = New System.Drawing.Size(110, 20)
        '
        'LCPracPomer
        '
        Me.LCPracPomer.Control = Me.BLookUpEditXpcPracPomer
        Me.LCPracPomer.Location = New System.Drawing.Point(10, 10)
        Me.LCPracPomer.Name = "LCPracPomer"
        Me.LCPracPomer.Size = New System.Drawing.Size(333, 20)
        Me.LCPracPomer.Text = "Pracovný pomer:"
        Me.LCPracPomer.TextSize = New System.Drawing.Size(110, 13)
        '
        'CLDatumVykonanieRZD
        '
        Me.CLDatumVykonanieRZD.Control = Me.BDateEditDatumRZD
        Me.CLDatumVykonanieRZD.Location = New System.Drawing.Point(566, 114)
        Me.CLDatumVykonanieRZD.MinSize = New System.Drawing.Size(140, 20)
        Me.CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        Me.CLDatumVykonanieRZD.Size = New System.Drawing.Size(284, 20)
        Me.CLDatumVykonanieRZD.Text = "Dátum vykonania RZD:"
        Me.CLDatumVykonanieRZD.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(350, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(500, 20)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLabel1
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(350, 33)
        Me.BLayoutControlItem9.MinSize = New System.Drawing.Size(248, 20)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(506, 24)
        Me.BLayoutControlItem9.Text = "BLayoutControlItem9"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNarokNaDBzamok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(686, 62)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(95, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(10, 196)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(822, 10)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(10, 86)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(822, 6)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciLabelOdoslanePotvrdenie
        '
        Me.lciLabelOdoslanePotvrdenie.Control = Me.BLabel1
        Me.lciLabelOdoslanePotvrdenie.Location = New System.Drawing.Point(350, 33)
        Me.lciLabelOdoslanePotvrdenie.MinSize = New System.Drawing.Size(120, 10)
        Me.lciLabelOdoslanePotvrdenie.Name = "lciLabelOdoslanePotvrdenie"
        Me.lciLabelOdoslanePotvrdenie.Size = New System.Drawing.Size(506, 24)
        Me.lciLabelOdoslanePotvrdenie.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLabelOdoslanePotvrdenie.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Podklady pre RZD"
        Me.LayoutControlGroup3.ItemIndex = 1
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(860, 465)
        Me.LayoutControlGroup3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlGroup3.Text = "Podklady pre RZD"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Appearance.Options.UseRightToLeft = True
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.ExpandButtonVisible = True
        Me.LayoutControlGroup5.ItemAppearances.Appearance.Options.UseTextOptions = True
        Me.LayoutControlGroup5.ItemAppearances.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LayoutControlGroup5.ItemAppearances.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCUhrnPrijmov, Me.LCZTohoDohody, Me.LCUhrnPoistneho, Me.LCSocialne, Me.LCZdravotne, Me.LCZakladDane03, Me.LCNaDanovnika, Me.SimpleLabelItem1, Me.LCNaManzelku, Me.LCDDS, Me.LCNezdanitelneSpolu, Me.LCZdanitelnaMzda, Me.LCDan, Me.LCZDNaZamPremiu, Me.LCPocMesZamPremia, Me.LCZamestnaneckaPremia, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.SimpleLabelItem2, Me.EmptySpaceItem2, Me.LCNarokNaDB, Me.LCDBVyplateny, Me.LCDBNaVyplatenie, Me.LCDBNaVyplatenieZnizODan, Me.LCDBNaVybratie, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.LCUhrnPreddavkov, Me.LCNedoplatokDane, Me.LCPreplatokDane, Me.LCDanNaUhradu, Me.LCDanovyPreplatok, Me.LCZamtelVyberieSumu, Me.LCZamtelVyplatiSumu, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem8, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.BLayoutControlItem13, Me.LayoutControlItem16})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(860, 465)
        Me.LayoutControlGroup5.Text = "Zostatky RZD z r_minuleho roka"
        Me.LayoutControlGroup5.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LCUhrnPrijmov
        '
        Me.LCUhrnPrijmov.Control = Me.BCalcEditUhrnPrijmov
        Me.LCUhrnPrijmov.Location = New System.Drawing.Point(0, 0)
        Me.LCUhrnPrijmov.Name = "LCUhrnPrijmov"
        Me.LCUhrnPrijmov.Size = New System.Drawing.Size(197, 87)
        Me.LCUhrnPrijmov.Text = "Úhrn príjmov"
        '
        'LCZTohoDohody
        '
        Me.LCZTohoDohody.Control = Me.BCalcEditUhrnDohody
        Me.LCZTohoDohody.Location = New System.Drawing.Point(197, 0)
        Me.LCZTohoDohody.Name = "LCZTohoDohody"
        Me.LCZTohoDohody.Size = New System.Drawing.Size(198, 87)
        Me.LCZTohoDohody.Text = "- z toho DoVP a VP"
        '
        'LCUhrnPoistneho
        '
        Me.LCUhrnPoistneho.Control = Me.BCalcEditPoistne
        Me.LCUhrnPoistneho.Location = New System.Drawing.Point(395, 0)
        Me.LCUhrnPoistneho.Name = "LCUhrnPoistneho"
        Me.LCUhrnPoistneho.Size = New System.Drawing.Size(200, 87)
        Me.LCUhrnPoistneho.Text = "Úhrn poistného"
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(595, 0)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Size = New System.Drawing.Size(133, 87)
        Me.LCSocialne.Text = "Sociálne"
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(728, 0)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Size = New System.Drawing.Size(132, 87)
        Me.LCZdravotne.Text = "Zdravotné"
        '
        'LCZakladDane03
        '
        Me.LCZakladDane03.Control = Me.BCalcEditZakladDane
        Me.LCZakladDane03.Location = New System.Drawing.Point(0, 87)
        Me.LCZakladDane03.Name = "LCZakladDane03"
        Me.LCZakladDane03.Size = New System.Drawing.Size(860, 24)
        Me.LCZakladDane03.Text = "Základ dane"
        '
        'LCNaDanovnika
        '
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(0, 121)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Size = New System.Drawing.Size(211, 26)
        Me.LCNaDanovnika.Text = "Na daňovníka"
        Me.LCNaDanovnika.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCNaDanovnika.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem1.CustomizationFormText = "- rozpis nezdaniteľných častí"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 147)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(211, 46)
        Me.SimpleLabelItem1.Text = "- rozpis nezdaniteľných častí"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'LCNaManzelku
        '
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(0, 193)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Size = New System.Drawing.Size(211, 26)
        Me.LCNaManzelku.Text = "Na manželku(la)"
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(110, 13)
        '
        'LCDDS
        '
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(0, 219)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Size = New System.Drawing.Size(211, 26)
        Me.LCDDS.Text = "Dôchodkové sporenie"
        Me.LCDDS.TextSize = New System.Drawing.Size(110, 13)
        '
        'LCNezdanitelneSpolu
        '
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(0, 245)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(211, 36)
        Me.LCNezdanitelneSpolu.Text = "Nezdaniteľné spolu"
        Me.LCNezdanitelneSpolu.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCZdanitelnaMzda
        '
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(0, 424)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(860, 29)
        Me.LCZdanitelnaMzda.Text = "Zdaniteľná mzda"
        '
        'LCDan
        '
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(211, 281)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Size = New System.Drawing.Size(186, 55)
        Me.LCDan.Text = "Dan"
        Me.LCDan.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCDan.TextSize = New System.Drawing.Size(110, 400)
        '
        'LCZDNaZamPremiu
        '
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(211, 245)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(186, 36)
        Me.LCZDNaZamPremiu.Text = "Zdň od zamestnan. prémie"
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZDNaZamPremiu.TextVisible = False
        '
        'LCPocMesZamPremia
        '
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(211, 208)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(186, 37)
        Me.LCPocMesZamPremia.Text = "Počet mes. pre zamestn. prémiu"
        Me.LCPocMesZamPremia.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCZamestnaneckaPremia
        '
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(211, 172)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(186, 36)
        Me.LCZamestnaneckaPremia.Text = "Zamestn. prémia"
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZamestnaneckaPremia.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(397, 219)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(100, 50)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(100, 50)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(100, 50)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(497, 219)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(363, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(363, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(363, 50)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem2.CustomizationFormText = "Na úkor rodiča:"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(211, 154)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(186, 18)
        Me.SimpleLabelItem2.Text = "Na úkor rodiča:"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 281)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 55)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCNarokNaDB
        '
        Me.LCNarokNaDB.Control = Me.BCalcEditNarokNaDB
        Me.LCNarokNaDB.Location = New System.Drawing.Point(716, 92)
        Me.LCNarokNaDB.Name = "LCNarokNaDB"
        Me.LCNarokNaDB.Size = New System.Drawing.Size(144, 50)
        Me.LCNarokNaDB.Text = "Nárok na DB"
        Me.LCNarokNaDB.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCNarokNaDB.TextSize = New System.Drawing.Size(89, 13)
        '
        'LCDBVyplateny
        '
        Me.LCDBVyplateny.Control = Me.BCalcEditDBVyplateny
        Me.LCDBVyplateny.Location = New System.Drawing.Point(0, 361)
        Me.LCDBVyplateny.Name = "LCDBVyplateny"
        Me.LCDBVyplateny.Size = New System.Drawing.Size(433, 25)
        Me.LCDBVyplateny.Text = "Doplatok na vyplatenie DB v zamestnaní"
        '
        'LCDBNaVyplatenie
        '
        Me.LCDBNaVyplatenie.Control = Me.BCalcEditDBNaVyplatenie
        Me.LCDBNaVyplatenie.Location = New System.Drawing.Point(0, 386)
        Me.LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        Me.LCDBNaVyplatenie.Size = New System.Drawing.Size(433, 38)
        Me.LCDBNaVyplatenie.Text = """Doplatok na vyplatenie DB v zamestnaní"
        Me.LCDBNaVyplatenie.TextSize = New System.Drawing.Size(0, 0)
        Me.LCDBNaVyplatenie.TextVisible = False
        '
        'LCDBNaVyplatenieZnizODan
        '
        Me.LCDBNaVyplatenieZnizODan.Control = Me.BCalcEditDBNaVyplZnizODan
        Me.LCDBNaVyplatenieZnizODan.Location = New System.Drawing.Point(0, 294)
        Me.LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        Me.LCDBNaVyplatenieZnizODan.Size = New System.Drawing.Size(433, 25)
        Me.LCDBNaVyplatenieZnizODan.Text = "-Doplatok na vyplatenie DB(zníženého o daň)-preplatok DB"
        '
        'LCDBNaVybratie
        '
        Me.LCDBNaVybratie.Control = Me.BCalcEditDBNaVybratie
        Me.LCDBNaVybratie.Location = New System.Drawing.Point(0, 319)
        Me.LCDBNaVybratie.Name = "LCDBNaVybratie"
        Me.LCDBNaVybratie.Size = New System.Drawing.Size(433, 42)
        Me.LCDBNaVybratie.Text = "-Vrátiť(odobrať) bonus na nezaplatené úroky z úveru na bývanie"
        Me.LCDBNaVybratie.TextSize = New System.Drawing.Size(0, 0)
        Me.LCDBNaVybratie.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPosielaDvePercenta
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 159)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(266, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEditDatumDoruceniaRZD
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(526, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(324, 24)
        Me.BLayoutControlItem4.Text = "Dátum vyhotovenia ročného zúčtovania:"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(260, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPocetDeti
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(411, 85)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(178, 21)
        Me.BLayoutControlItem5.Text = "Počet detí:"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPocetMesiacovDB
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(590, 85)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(260, 21)
        Me.BLayoutControlItem6.Text = "Počet mesiacov nároku na DB:"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(160, 13)
        '
        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(0, 414)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(433, 10)
        Me.LCUhrnPreddavkov.Text = "Úhrn preddavkov na daň dosiahnutých (odrátaných) bol nedostačujúci na zaplatenie " &
    "mesačných preddavkov na daň"
        Me.LCUhrnPreddavkov.TextVisible = False
        '
        'LCNedoplatokDane
        '
        Me.LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
        Me.LCNedoplatokDane.Location = New System.Drawing.Point(0, 501)
        Me.LCNedoplatokDane.Name = "LCNedoplatokDane"
        Me.LCNedoplatokDane.Size = New System.Drawing.Size(433, 21)
        Me.LCNedoplatokDane.Text = "Nedoplatok dane"
        '
        'LCPreplatokDane
        '
        Me.LCPreplatokDane.Control = Me.BCalcEditPreplatokDane
        Me.LCPreplatokDane.Location = New System.Drawing.Point(0, 480)
        Me.LCPreplatokDane.Name = "LCPreplatokDane"
        Me.LCPreplatokDane.Size = New System.Drawing.Size(433, 21)
        Me.LCPreplatokDane.Text = "Preplatok dane"
        '
        'LCDanNaUhradu
        '
        Me.LCDanNaUhradu.Control = Me.BCalcEditDanNaUhradu
        Me.LCDanNaUhradu.Location = New System.Drawing.Point(0, 424)
        Me.LCDanNaUhradu.Name = "LCDanNaUhradu"
        Me.LCDanNaUhradu.Size = New System.Drawing.Size(433, 26)
        Me.LCDanNaUhradu.Text = "Daň na úhradu"
        '
        'LCDanovyPreplatok
        '
        Me.LCDanovyPreplatok.Control = Me.BCalcEditDanovyPreplatok
        Me.LCDanovyPreplatok.Location = New System.Drawing.Point(433, 350)
        Me.LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        Me.LCDanovyPreplatok.Size = New System.Drawing.Size(427, 24)
        Me.LCDanovyPreplatok.Text = "Daňový preplatok"
        '
        'LCZamtelVyberieSumu
        '
        Me.LCZamtelVyberieSumu.Control = Me.BCalcEditZamtelVyberie
        Me.LCZamtelVyberieSumu.Location = New System.Drawing.Point(0, 450)
        Me.LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        Me.LCZamtelVyberieSumu.Size = New System.Drawing.Size(433, 30)
        Me.LCZamtelVyberieSumu.Text = "Zamestnanec vyberie sumu"
        '
        'LCZamtelVyplatiSumu
        '
        Me.LCZamtelVyplatiSumu.Control = Me.BCalcEditZamtelVyplati
        Me.LCZamtelVyplatiSumu.Location = New System.Drawing.Point(0, 531)
        Me.LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        Me.LCZamtelVyplatiSumu.Size = New System.Drawing.Size(433, 26)
        Me.LCZamtelVyplatiSumu.Text = "Zamestnávateľ vyplatí sumu"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(433, 539)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(427, 125)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditDanovyPreplatok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(433, 350)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(427, 24)
        Me.BLayoutControlItem2.Text = "Daňový preplatok"
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditDanNaUhradu
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(433, 326)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(427, 24)
        Me.BLayoutControlItem8.Text = "Daňový preplatok"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmptySpaceItem4.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.EmptySpaceItem4.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(211, 276)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(649, 5)
        Me.EmptySpaceItem4.Text = "Zdanenie"
        Me.EmptySpaceItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(30, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditSumaZdravPracovnika
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(891, 147)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(440, 24)
        Me.BLayoutControlItem10.Text = "Suma zdravotného odvodu za zamestnanca"
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditZakladDane01
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(891, 147)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(440, 24)
        Me.BLayoutControlItem11.Text = "Základ dane"
        '
        'LCZamPremiaNesprVypl
        '
        Me.LCZamPremiaNesprVypl.Control = Me.BCalcEditSumaNesprVyplZamPremie
        Me.LCZamPremiaNesprVypl.Location = New System.Drawing.Point(0, 114)
        Me.LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        Me.LCZamPremiaNesprVypl.Size = New System.Drawing.Size(200, 41)
        Me.LCZamPremiaNesprVypl.Text = "Suma zamestnaneckých prémií neuhradených v priebehu zdaňovacieho obdobia"
        Me.LCZamPremiaNesprVypl.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LCZamPremiaNesprVypl.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZamPremiaNesprVypl.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPrispevkySDS
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 42)
        Me.LayoutControlItem1.Text = "Príspevky na starobné dôchodkové sporenie"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditSumaZdravPracovnika
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(891, 231)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(440, 24)
        Me.BLayoutControlItem13.Text = "Zdravotný odvod za zamestnanca"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditPrispevkySDS
        Me.LayoutControlItem16.Location = New System.Drawing.Point(891, 231)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(440, 24)
        Me.LayoutControlItem16.Text = "Príspevky na starobné dôchodkové sporenie"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EditRZD2025
        '
        Me.ClientSize = New System.Drawing.Size(884, 630)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "EditRZD2025"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesiacovDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLabelOdoslanePotvrdenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNarokNaDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBVyplateny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVybratie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNedoplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPreplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanNaUhradu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
