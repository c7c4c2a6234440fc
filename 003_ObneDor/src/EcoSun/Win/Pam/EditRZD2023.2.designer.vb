Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná Návrhárom systému Windows
    'Upravovať je možné pomocou Návrhára systému Windows.
    'Neupravovať ju v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZD2023))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl
        Me.BCheckEditNarokNaDBzamok = New Fw.Win.bCheckEdit
        Me.BCalcEditZakladDane01 = New Fw.Win.bCalcEdit
        Me.BCalcEditSumaZdravPracovnika = New Fw.Win.bCalcEdit
        Me.BCalcEditPrispevkySDS = New Fw.Win.bCalcEdit
        Me.BLabel1 = New Fw.Win.bLabel
        Me.BCheckEditPosielaDvePercenta = New Fw.Win.bCheckEdit
        Me.BCalcEditPocetMesiacovDB = New Fw.Win.bCalcEdit
        Me.BCalcEditPocetDeti = New Fw.Win.bCalcEdit
        Me.BDateEditDatumDoruceniaRZD = New Fw.Win.bDateEdit
        Me.BCalcEditPocetMesManzel = New Fw.Win.bCalcEdit
        Me.BCalcEditPrijemManzelky = New Fw.Win.bCalcEdit
        Me.BCalcEditDanZnizenaOBonusy = New Fw.Win.bCalcEdit
        Me.BCalcEditBonusNaZaplUroky = New Fw.Win.bCalcEdit
        Me.BCalcEditNarokNaBonusNaUroky = New Fw.Win.bCalcEdit
        Me.BCalcEditDanZnizODanBonus = New Fw.Win.bCalcEdit
        Me.BCheckEditUzamkniNCZD = New Fw.Win.bCheckEdit
        Me.BLookUpEditXpcPracPomer = New Fw.Win.bLookUpEditXpc
        Me.BDateEditDatumRZD = New Fw.Win.bDateEdit
        Me.BCheckEditVykonaneRZD = New Fw.Win.bCheckEdit
        Me.BCheckEditZiadostRZD = New Fw.Win.bCheckEdit
        Me.BCalcEditZamtelVyplati = New Fw.Win.bCalcEdit
        Me.BCalcEditZamtelVyberie = New Fw.Win.bCalcEdit
        Me.BCalcEditDanovyPreplatok = New Fw.Win.bCalcEdit
        Me.BCalcEditDanNaUhradu = New Fw.Win.bCalcEdit
        Me.BCalcEditPreplatokDane = New Fw.Win.bCalcEdit
        Me.BCalcEditNedoplatokDane = New Fw.Win.bCalcEdit
        Me.BCalcEditUhrnPreddavkov = New Fw.Win.bCalcEdit
        Me.BCalcEditDBNaVybratie = New Fw.Win.bCalcEdit
        Me.BCalcEditDBNaVyplZnizODan = New Fw.Win.bCalcEdit
        Me.BCalcEditDBNaVyplatenie = New Fw.Win.bCalcEdit
        Me.BCalcEditDBVyplateny = New Fw.Win.bCalcEdit
        Me.BCalcEditNarokNaDB = New Fw.Win.bCalcEdit
        Me.BCalcEditSumaNesprVyplZamPremie = New Fw.Win.bCalcEdit
        Me.BCalcEditZamestnaneckaPremia = New Fw.Win.bCalcEdit
        Me.BCalcEditPocetMesPreZamPremiu = New Fw.Win.bCalcEdit
        Me.BCalcEditZDNaZamesPremiu = New Fw.Win.bCalcEdit
        Me.BSimpleButtonPrepocitaj = New Fw.Win.bSimpleButton
        Me.BCalcEditZnizenieSpolu = New Fw.Win.bCalcEdit
        Me.BCalcEditDan = New Fw.Win.bCalcEdit
        Me.BCalcEditZdanitelneMzda = New Fw.Win.bCalcEdit
        Me.BCalcEditPrispevkyDDS = New Fw.Win.bCalcEdit
        Me.BCalcEditNaManzelku = New Fw.Win.bCalcEdit
        Me.BCalcEditNaDanovnika = New Fw.Win.bCalcEdit
        Me.BCalcEditZakladDane = New Fw.Win.bCalcEdit
        Me.BCalcEditZdravotne = New Fw.Win.bCalcEdit
        Me.BCalcEditSocialne = New Fw.Win.bCalcEdit
        Me.BCalcEditPoistne = New Fw.Win.bCalcEdit
        Me.BCalcEditUhrnDohody = New Fw.Win.bCalcEdit
        Me.BCalcEditUhrnPrijmov = New Fw.Win.bCalcEdit
        Me.BLookUpEditXpcZamestnanec = New Fw.Win.bLookUpEditXpc
        Me.BTextEditRok = New Fw.Win.bTextEdit
        Me.LCZakladDane01 = New Fw.Win.bLayoutControlItem
        Me.LCSumaZdravotnik = New Fw.Win.bLayoutControlItem
        Me.LCSDS = New Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup3 = New Fw.Win.bLayoutControlGroup
        Me.LayoutControlGroup5 = New Fw.Win.bLayoutControlGroup
        Me.LCUhrnPrijmov = New Fw.Win.bLayoutControlItem
        Me.LCZTohoDohody = New Fw.Win.bLayoutControlItem
        Me.LCUhrnPoistneho = New Fw.Win.bLayoutControlItem
        Me.LCSocialne = New Fw.Win.bLayoutControlItem
        Me.LCZdravotne = New Fw.Win.bLayoutControlItem
        Me.LCZakladDane03 = New Fw.Win.bLayoutControlItem
        Me.LCNaDanovnika = New Fw.Win.bLayoutControlItem
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.LCNaManzelku = New Fw.Win.bLayoutControlItem
        Me.LCDDS = New Fw.Win.bLayoutControlItem
        Me.LCNezdanitelneSpolu = New Fw.Win.bLayoutControlItem
        Me.LCZdanitelnaMzda = New Fw.Win.bLayoutControlItem
        Me.LCDan = New Fw.Win.bLayoutControlItem
        Me.LCZDNaZamPremiu = New Fw.Win.bLayoutControlItem
        Me.LCPocMesZamPremia = New Fw.Win.bLayoutControlItem
        Me.LCZamestnaneckaPremia = New Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LCNarokNaDB = New Fw.Win.bLayoutControlItem
        Me.LCDBVyplateny = New Fw.Win.bLayoutControlItem
        Me.LCDBNaVyplatenie = New Fw.Win.bLayoutControlItem
        Me.LCDBNaVyplatenieZnizODan = New Fw.Win.bLayoutControlItem
        Me.LCDBNaVybratie = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem5 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem6 = New Fw.Win.bLayoutControlItem
        Me.LCUhrnPreddavkov = New Fw.Win.bLayoutControlItem
        Me.LCNedoplatokDane = New Fw.Win.bLayoutControlItem
        Me.LCPreplatokDane = New Fw.Win.bLayoutControlItem
        Me.LCDanNaUhradu = New Fw.Win.bLayoutControlItem
        Me.LCDanovyPreplatok = New Fw.Win.bLayoutControlItem
        Me.LCZamtelVyberieSumu = New Fw.Win.bLayoutControlItem
        Me.LCZamtelVyplatiSumu = New Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem8 = New Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItem10 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem11 = New Fw.Win.bLayoutControlItem
        Me.LCZamPremiaNesprVypl = New Fw.Win.bLayoutControlItem
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem13 = New Fw.Win.bLayoutControlItem
        Me.LayoutControlItem16 = New Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem
        Me.LayoutControlGroup4 = New Fw.Win.bLayoutControlGroup
        Me.LCRok = New Fw.Win.bLayoutControlItem
        Me.LCZamestnanec = New Fw.Win.bLayoutControlItem
        Me.LCZiadostRZD = New Fw.Win.bLayoutControlItem
        Me.LCVykonanieRZD = New Fw.Win.bLayoutControlItem
        Me.LCPracPomer = New Fw.Win.bLayoutControlItem
        Me.CLDatumVykonanieRZD = New Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem
        Me.BLayoutControlItem9 = New Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciLabelOdoslanePotvrdenie = New Fw.Win.bLayoutControlItem
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 597)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDane01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaZdravPracovnika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkySDS)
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
        Me.BLayoutControl1.Size = New System.Drawing.Size(884, 573)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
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
        Me.BCalcEditPocetMesManzel.ToolTip = """Počet mesiacov príjmu manželky(la)."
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
        Me.BCalcEditBonusNaZaplUroky.Location = New System.Drawing.Point(713, 264)
        Me.BCalcEditBonusNaZaplUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBonusNaZaplUroky.Name = "BCalcEditBonusNaZaplUroky"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
End Namespace
