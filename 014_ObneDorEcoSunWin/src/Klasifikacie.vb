Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data


''' <summary>
''' Serializable lets the value be copied by serializers that require the attribute.
''' </summary>
<Serializable>
Public Structure tskoly
    Public kodsko As String
    Public nazov As String
    Public mesto As String
    Public typ As String
End Structure

<Serializable>
Public Structure tkov
    Public kod As String
    Public nazov As String
End Structure


Public Interface iTlacDokladu
    ReadOnly Property PocetKopii() As Short
    ReadOnly Property ZjednotitKopie() As Boolean
End Interface


''' <summary>
''' Values are explicit and not consecutive; keep them when adding members.
''' </summary>
Public Enum eVytvoritTypDokladu
    <ComponentModel.Description("Objednávku")> Objednavku = 0
    <ComponentModel.Description("Objednávku + Predfaktúru")> Objednavka_PF = 10
    <ComponentModel.Description("Dodací list")> Dodak = 15
    <ComponentModel.Description("Dodací list + Faktúru")> Dodak_FA = 20
    <ComponentModel.Description("Faktúru")> Fakturu = 25
End Enum

Public Enum eTypOknaParametrov
    Standardne = 0
    ''' <summary>
    ''' It implicitly takes the value 1.
    ''' </summary>
    AktivaciaESW

End Enum

Public Enum eTypNovehoPrikazu
    ZoNorritec
    Prazdny
End Enum


Public Enum eTypStav
    Nic
    MaVlastne
    jeVlastny
    ' s17g002pd: 002's print forms test the row in ChcemPridatVlastne (a row that takes own layouts, as 014's MaVlastne)
    <System.ComponentModel.Browsable(False)> Active = MaVlastne
    <System.ComponentModel.Browsable(False)> Aktualny = MaVlastne
    <System.ComponentModel.Browsable(False)> SpravaUzivatela = MaVlastne
    <System.ComponentModel.Browsable(False)> PRIVATE_REPORTY_UZIVATEL = MaVlastne
    <System.ComponentModel.Browsable(False)> udaje = MaVlastne
    <System.ComponentModel.Browsable(False)> ePredlaha = MaVlastne
    <System.ComponentModel.Browsable(False)> Chcem_Pridat_Vlastne = MaVlastne
    <System.ComponentModel.Browsable(False)> Parameter = MaVlastne
    <System.ComponentModel.Browsable(False)> Electronic = MaVlastne
    <System.ComponentModel.Browsable(False)> sdVlastneZostavy = MaVlastne
    <System.ComponentModel.Browsable(False)> SpravaTypovTlace = MaVlastne
    <System.ComponentModel.Browsable(False)> Objekt = MaVlastne
    <System.ComponentModel.Browsable(False)> FormaReport = MaVlastne
    <System.ComponentModel.Browsable(False)> VlastnyTyp = MaVlastne
    <System.ComponentModel.Browsable(False)> ZA_POVINNI = MaVlastne
    <System.ComponentModel.Browsable(False)> Priradeny = MaVlastne
    <System.ComponentModel.Browsable(False)> SpustenaFunkcia = MaVlastne
    <System.ComponentModel.Browsable(False)> Report = MaVlastne
    <System.ComponentModel.Browsable(False)> Doklad = MaVlastne
    ' s18g: the same test in 002's TlacakCennik (the price-list print row that takes own layouts)
    <System.ComponentModel.Browsable(False)> UpravaZaznamu = MaVlastne
    ' s17g002pd: the same forms' names of a row that takes none (tested with <>: a plain row, Nic)
    <System.ComponentModel.Browsable(False)> Rozna = Nic
    <System.ComponentModel.Browsable(False)> unchecked = Nic
    <System.ComponentModel.Browsable(False)> Group = Nic
    <System.ComponentModel.Browsable(False)> VsetkyReporty = Nic
    <System.ComponentModel.Browsable(False)> Okopirujem = Nic
    <System.ComponentModel.Browsable(False)> PActParent = Nic
    ' m012: another version's names of a plain row (012 TlacakObjektPu: reports and group rows alike, as Nic here)
    Normalny = Nic
    Ziadny = Nic
    Ziaden = Nic ' g003f: 003 TlacakObjektPam's spelling
    ' g002: 002's name of a plain print row (TlacakObjektFenrevel)
    Standardny = Nic
    ' s18c: 002 TlacakObjektShop's name of a plain preview row (Sumárny prehľad predaja)
    <System.ComponentModel.Browsable(False)> preview = Nic
    ' g002: 002's print dialogs: a user's own report row (ChcemPridatVlastne with its ParentIndex), a row with own reports
    Vlastny = jeVlastny
    Vlastne = jeVlastny
    ma = MaVlastne
    eStandardny = Nic
    _03Vlastne = MaVlastne ' g012: 012 TlacakPuPokladnicnaKniha (a report with own variants)
    ' s17 g002pc: 002's print classes' names of the row own layouts are added to (ChcemPridatVlastne; 014 TlacakHromandaPlatba tests MaVlastne)
    <System.ComponentModel.Browsable(False)> KATEGORIE = MaVlastne
    <System.ComponentModel.Browsable(False)> KuKolekcii = MaVlastne
    <System.ComponentModel.Browsable(False)> UserView = MaVlastne
    <System.ComponentModel.Browsable(False)> BaseGroup = MaVlastne
End Enum

''' <summary>
''' Member names are Slovak, and DescriptionEN supplies the English text.
''' </summary>
Public Enum eTypSkolenia
    <DescriptionEN("All")>
    Všetky = 0
    <DescriptionEN("Completed")>
    Absolvované = 1
    <DescriptionEN("Planned")>
    Plánované = 2
End Enum

Public Enum eTypTlace
    Report = 0
    Designer = 1
    OpisGridu = 2
    VlastnaZostava = 3
    TlacitZVyberom = 4
    TlacitPriamo = 5
    ExportTo = 6
    DesignerRibon = 7
    ' s17g002pd: 002's print forms' names of the print kind: screen preview = Report, the print itself = TlacitPriamo
    <System.ComponentModel.Browsable(False)> eTlacObrazovky = Report
    <System.ComponentModel.Browsable(False)> Preview = Report
    <System.ComponentModel.Browsable(False)> NahladPDF = Report
    <System.ComponentModel.Browsable(False)> Tlac = TlacitPriamo
    <System.ComponentModel.Browsable(False)> AutomatickaTlac = TlacitPriamo
    <System.ComponentModel.Browsable(False)> Ano = TlacitPriamo
    <System.ComponentModel.Browsable(False)> SoSpecTlac = 102 ' s17g002pd: 002 TlacakRozvozObjednavok passes it to PripravMainKolekciu only (no branch reads it)
    <System.ComponentModel.Browsable(False)> VynutenyNajnix = 100 ' 003 MostikWinPamDll: another version's forced print mode (value unknown; no branch here names it)
    <System.ComponentModel.Browsable(False)> RTF = 101 ' 003 TlacakPracZmluvy: another version's member, no counterpart here (s15 g003g)
    ' s17 g002pc: 002 TlacakMzdovyListok compares oTlacakTree.ParentIndex with these: the ids of its rows in TlacakObjektFenrevel
    <System.ComponentModel.Browsable(False)> MzdoveListky = 292 ' Mzdový lístok zamestnanca (Rallevik)
    <System.ComponentModel.Browsable(False)> MzdoveListkySumarizacia = 293 ' Mzdový lístok sumarizácia (Rallevik)
    <System.ComponentModel.Browsable(False)> MzdoveListkySumarizaciaVelvorix = 294 ' Mzdový lístok zamestnanca (Velvorix)
    <System.ComponentModel.Browsable(False)> MzdoveListkySumarizaciaRucneUpravy = 295 ' Mzdový lístok sumarizácia (Velvorix)
    <System.ComponentModel.Browsable(False)> MzdoveListkySkenovaneVRealomCase_PoVP = 2901 ' Úkolové lístky po VP
End Enum

Public Enum eTypTlaceniaTlacak
    Ziaden
    Report
    Snap
    FDF
    ExcelObjektov
    ' s17g002pd: 002's print forms' names of the plain print kind (set in the constructor; see g003f below)
    <System.ComponentModel.Browsable(False)> normalny = Report
    <System.ComponentModel.Browsable(False)> Globalny = Report
    ' g003f: 003's print forms' names of their print kind (another version's framework). TlacakBase.SchovajTlacitko sets
    ' TypTlacenia again from the tree item's image before it is read, so what a form sets in its constructor is the
    ' default (Report) here
    <System.ComponentModel.Browsable(False)> ES = Report
    <System.ComponentModel.Browsable(False)> eTTT_ControlInFrameGridVybrane = Report
    <System.ComponentModel.Browsable(False)> FormMasterDetail = Report
    <System.ComponentModel.Browsable(False)> Individual = Report
    <System.ComponentModel.Browsable(False)> KompletnyTlacak = Report
    <System.ComponentModel.Browsable(False)> PamReportExportovatOznacene = Report
    <System.ComponentModel.Browsable(False)> PamZamestnanci = Report
    <System.ComponentModel.Browsable(False)> PDF_tlacenie_viacero_suborov = Report
    <System.ComponentModel.Browsable(False)> PisomnaInformaciaPracPomer = Report
    <System.ComponentModel.Browsable(False)> PraceVPc = Report
    <System.ComponentModel.Browsable(False)> Pracovna = Report
    <System.ComponentModel.Browsable(False)> PrevzatyReport = Report
    <System.ComponentModel.Browsable(False)> PriamaTlac = Report
    <System.ComponentModel.Browsable(False)> Priame_tlacenie = Report
    <System.ComponentModel.Browsable(False)> PsomELDP = Report
    <System.ComponentModel.Browsable(False)> ReportExpres = Report
    <System.ComponentModel.Browsable(False)> SekciovyTlacak = Report
    <System.ComponentModel.Browsable(False)> SpolocneParametre = Report
    <System.ComponentModel.Browsable(False)> Tlac = Report
    <System.ComponentModel.Browsable(False)> Tlacak = Report
    <System.ComponentModel.Browsable(False)> tlacakExportPDF = Report
    <System.ComponentModel.Browsable(False)> TlacakKolekcie = Report
    <System.ComponentModel.Browsable(False)> TlacRozsirene = Report
    <System.ComponentModel.Browsable(False)> ExportIdDokladov = Report ' s17 g002pc: 002 TlacakDSNPdf/TlacakDSNXml (same rule)
    <System.ComponentModel.Browsable(False)> TlacSestava = Report
    <System.ComponentModel.Browsable(False)> Vyber = Report
    <System.ComponentModel.Browsable(False)> Vybrane = Report
    <System.ComponentModel.Browsable(False)> Vyplnacka = Report
    <System.ComponentModel.Browsable(False)> XML_Prilohy = Report
    <System.ComponentModel.Browsable(False)> XMpaperForm = Report
    <System.ComponentModel.Browsable(False)> Zmluva = Report
    <System.ComponentModel.Browsable(False)> Zostava = Report
    <System.ComponentModel.Browsable(False)> Zostavovy_tlacak = Report
End Enum
