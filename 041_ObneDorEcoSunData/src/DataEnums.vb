Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Values step by ten. A field left at its default reads as Úloha.
''' </summary>
Public Enum eCharakterUlohy
    <DescriptionEN("Task")> Úloha = 0
    <DescriptionEN("Inspection")> Prehliadka = 10
    <DescriptionEN("Failure")> Porucha = 20
End Enum

''' <summary>
''' Two members sit out of numeric order: UhrPFV is 38 but is declared before UhrPFD at 37.
''' Enum.GetValues sorts by value, so any list built from it shows UhrPFD first.
''' </summary>
Public Enum eDennikModul 'tabuľka CMax.EK_Dennik POLE Modul
    <Description("Nedefinované")> Nedefinované = 0
    <Description("Zložené účtovné zápisy")> ZlozeneZapisy = 1
    <Description("Pre denník")> PreDennik = 2 ' g012: a batch line marked for the journal (012 uPanelGridDennik)
    <Description("Pokladňa")> Pokladňa = 3
    <Description("Banka")> Banka = 4
    <Description("Pohyby majetku")> PohybyMajetok = 5
    <Description("Odpisy majetku")> OdpisyMajetok = 6
    <Description("Faktúry vystavené")> FV = 20
    <Description("Faktúry prijaté")> FD = 21
    <Description("Sklad - výdaj externý")> VE = 29
    <Description("Sklad - príjem externý")> PE = 30
    <Description("Sklad - výdaj interný")> VI = 31
    <Description("Sklad - príjem interný")> PI = 32
    <Description("Sklad - rozdielové položky")> RozdielSkl = 33
    <Description("Úhrady faktúr vystavených")> UhrFV = 35
    <Description("Úhrady faktúr prijatých")> UhrFD = 36
    <Description("Úhrady predfaktúr vystavených")> UhrPFV = 38
    ''' <summary>
    ''' The note on this enum ties these numbers to a table field. Swapping 37 and 38 to match
    ''' declaration order would change what stored rows mean.
    ''' </summary>
    <Description("Úhrady predfaktúr prijatých")> UhrPFD = 37
    <Description("Preddavkové faktúry vystavené")> PDFV = 43
    <Description("Preddavkové faktúry prijaté")> PDFD = 44
    <Description("Úkolové lístky")> UL = 45
    <Description("Koncoročný koeficient")> KK = 46
    <Description("PAM")> PAM = 110
    <Description("Evidencia majetku")> EM = 120
    <Description("Opravné položky")> OP = 130
    ' g012: 012 ZdrojoveDokladyUD's names of the cash desk and payment modules
    <Description("Pokladňa")> Pokladna = Pokladňa
    <Description("Úhrady faktúr vystavených")> FVUhrady = UhrFV
    <Description("Úhrady faktúr prijatých")> FDUhrady = UhrFD
    <Description("Úhrady predfaktúr vystavených")> PFVUhrady = UhrPFV
    <Description("Úhrady predfaktúr prijatých")> PFDUhrady = UhrPFD
End Enum

''' <summary>
''' V software sa nepoužíva - slúži pre import z pôvodného FOXa ! 
''' </summary>
Public Enum eDennikAgenda 'tabuľka CMax.EK_Dennik POLE ID_Agenda
    <Description("Účtovná dávka")> UctovnaDavka = 1
    <Description("Pokladňa")> Pokladna = 3
    <Description("Banka")> Banka = 4
    <Description("OASIS")> OASIS = 10
    <Description("PAM")> PAM = 11
    <Description("Majetok")> Majetok = 12
    ' Names another version of the program uses (014 r5f callers).
    Uctovny = UctovnaDavka
    ' g012: agendas another version's journal names (012 EditDennik, uPanelGridDennik): generated production and
    ' asset-disposal postings, and the old journal's inactive lines
    <Description("Účtovanie výroby (automaticky)")> UctovanieVyrobyAuto = 13
    <Description("Účtovanie výroby (ručne)")> UctovanieVyrobyRucne = 14
    <Description("Vyradenie z BVH (automaticky)")> VyradenieZBVHAuto = 15
    <Description("Vyradenie z BVH (ručne)")> VyradenieZBVHRucne = 16
    <Description("Starý denník (neaktívne)")> StaraDennikNeaktivne = 17
    <Description("Všetky agendy okrem PU")> VsetkyAgendyOkremPuP = 99 ' the journal's period dialog: its agenda filter on, none picked
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Sklady = 18
End Enum

#Region "VTZ"

''' <summary>
''' No member is 0, so an unset field of this type matches no name.
''' </summary>
Public Enum eTep10aExcel 'RC.Tep10aExcel POLE TypExcel
    <Description("Kód výsledku vnútornej prehliadky")> KV_VnutPrehl = 101
    <Description("Kód výsledku vonkajšej prehliadky")> KV_VonkPrehl = 102
    <Description("Kód výsledku tlakovej skúšky")> KV_TlakovaSk = 103
End Enum

Public Enum eTep10aStav 'RC.Tep10aHlavicka POLE Storno
    <Description("Rozpracované")> Rozpracované = 0
    <Description("Akceptované")> Akceptované = 1
End Enum

#End Region

#Region "Súbory na plnenie súborov"

''' <summary>
''' Enum.GetValues sorts members by unsigned value, so XlsImportVsetky at -1 comes after every
''' other member, not first. A new member needs an unused number: VB accepts duplicate values
''' without warning, and two names would then be one value.
''' </summary>
Public Enum TypExcelImportu
    XlsImportVsetky = -1

    [XlsImportUzivatelia] = 0
    [XlsImportOrganizacie] = 1
    [XlsImportOsoby] = 2
    [XlsImportZariadenia] = 3
    [XlsImportZariadeniaElektricke] = 4
    [XlsImportZariadeniaPlynove] = 5
    [XlsImportZariadeniaTlakove] = 6
    ''' <summary>
    ''' Declared among the low members but numbered 16, so 16 is taken even though the block
    ''' around it runs only to 9.
    ''' </summary>
    XlsImportZariadeniaZdvihacie = 16
    [XlsImportPHP] = 7
    [XlsImportAktivity] = 8
    [XlsImportPripady] = 9

    [XlsImportSpisyKlienti] = 10
    [XlsImportSpisyProtistrany] = 11

    [XlsImportPraca] = 12
    [XlsImportSkoleneOsoby] = 13
    [XlsImportSkoleneOsobyZALVIZO] = 14
    [XlsImportPrevadzky] = 15

    XlsImportElektrickeRENNOLOR = 17
    XlsImportPlynoveRENNOLOR = 18
    XlsImportTlakoveRENNOLOR = 19
    XlsImportZdvihacieRENNOLOR = 20
    XlsImportPrehliadkyRENNOLOR = 21
    XlsImportKalibracia = 22

    XlsImportDopravneUTZ = 23
    XlsImportElektrickeUTZ = 24
    XlsImportPlynoveUTZ = 25
    XlsImportTlakoveUTZ = 26
    XlsImportZdvihacieUTZ = 27
    XlsImportPrehliadkyUTZ = 28

    XlsImportZmeny = 29
    XlsImportVyrobOperacie = 30

    XlsImportArtikle = 31
    XlsImportNormy = 32
    XlsImportESWTypus = 33
    XlsImportProduktivita = 34
    XlsImportKartySkladove = 35
    XlsImportKartyKatalogove = 36
    XlsImportSaldoDokladov = 37
    XlsImportPrilohyPrehliadokVTZ = 38
    XlsImportSklady = 39

    XlsImportZariadeniaNezaradene = 40

    XlsImportPAMOdchylky = 41

    XlsImportPuUctovnyRozvrh = 42
    XlsImporTovaroveSkupiny = 43
    XlsImportPAMOdmeny = 44
    XlsImportPAMPremie = 45
    XlsImportPAMStravne = 46

    XlsImportOrganizacie2 = 47

    XlsImportDefiniciePrehliadokVTZ = 48
    XlsImportPAMHodinyDni = 49
    XlsImportPAMOdchylkyKod = 50
    XlsImportIndividualnyCennik = 51
    XlsImportMultiKategorieKarty = 52
    xlsImportZamestnanci = 53           'stávky-ex. pamEmployer ( nie je ešte ZamestnanecSW)              2025.10.13
    xlsImportPracovnePomery = 54        'pracovné pomery                                                  2025.10.14
    xlsImportRodinniPrislusnici = 55    'rodinní príslušníci                                              2025.11.21
    xlsImportPamOdvody = 56             'odvody (verejné a 1. a 2. pilier súkromnej časti)                2025.11.25
    xlsImportProTypyOsvedceni = 57      'Pracovníci s osvedčeniami                                        2025.12.02
    XlsImportPuUctovnyDennik = 58       ' Účtovný denník účtovných zápisov    [09/12/2025]    =>  063700
    XlsImportFenrevelTovarOdberatelZliav = 59    ' Odberateľské zľavy                  [14/12/2025]    =>  063728
    XlsImportPamZakladneMzdove = 60         ' Základné mzdové nároky                   15/12/2025
    xlsImportPamDefiniciaZauctovania = 61   ' Definicie zauctovania                    17/12/2025
    XlsImportFenrevelSarze = 62              '  =>  012317       
    XlsImportPuPredkontacie = 63        ' Definície predkontácií
    XlsImportFenrevelKomponenty = 64         ' Fenrevel_Komponenty
    XlsImportPuMajetokOdpisovany = 65   ' Majetok odpisovaný = Pu_MajetokOdpisovany    21/01/2026
    XlsImportPuMajetokOdpisovanyPohyby = 66    ' Pu_MajetokOdpisovanyPohyby            27/01/2026
    XlsImportProPocitadla = 67         ' Pu_Pocitadla                                   27/01/2026
    XlsImportFenrevelSkladovePoziciePocStav = 68   ' aj cena jednotky bez / s DPH           27/01/2026 
    XlsImportFenrevelSkladovePozicie = 69          ' Fenrevel_SkladovePozicie           27/01/2026
    XlsImportPuMajetokOstatny = 70      ' Pu_MajetokOstatny                  2026.01.30
    XlsImportPriemeryNaNahrady = 71     ' Pam_PriemeryNaNahrady              2026.01.30
    XlsImportNazovUctuZamestnanca = 72  ' Názov účtu zamestnanca
    XlsImportOdbytuPoMesiacoch = 73     ' Fenrevel_TovarOdbytuPoMesiacoch
    XlsImportFenrevelColnySadzobnik = 74     ' Colný sadzobník                        28/02/2026
    ''' <summary>
    ''' From here values jump to 110 and rise by ten per document kind. The sequential run above
    ''' ends at 74, and no member uses 75 to 109.
    ''' </summary>
    XlsImportDokladVIPol = 110          ' Výrobné príjemky - položky
    XlsImportDokladVIZamenaPol = 111    ' Zámena 
    XlsImportDokladPIPol = 120
    XlsImportDokladVEPol = 130
    XlsImportDokladPEPol = 140
    XlsImportDokladOVPol = 150
    XlsImportDokladODPol = 160
    XlsImportDokladCPPol = 170
    XlsImportDokladCDPol = 180
    XlsImportDokladInventuraPol = 190
    XlsImportBankovyDokladPol = 200
    XlsImportDokladSkladovePozicie = 210    ' Fenrevel_DokladSkladovePozicie           30/01/2026

    ''' <summary>
    ''' Another separate range starts at 300. The 400 member below stands alone.
    ''' </summary>
    XlsImportHS = 300
    XlsImportTovaroveSkupiny = 301
    XlsImportTypZariadeniaVTZ = 310
    XlsImportPrehliadka = 320
    XlsImportPoziarnyUzaver = 330

    XlsImportVedlajsieMJ = 340
    XlsImportDefinicieParametrov = 350
    XlsImportParametrovKariet = 360         ' Fenrevel_KartyPrarametre                26/11/2025
    XlsImportParametrovKarietTormero = 361    ' Fenrevel_KartyPrarametreMnk
    XlsImportPenaznyDennikPol = 400         ' =>  085000
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    ' Typization of trainings (ImportXLSObjectCRM offers it, ImportExcel.7 ImportXlsTypizaciaSkoleni imports it).
    TypizaciaSkoleni = 420
    ' r5c: import of unclassified UTZ equipment (ImportExcelVTZ, 014)
    NezaradeneUTZ = 410
    ' No import type chosen (014 EditImportXLS2, ImportExcel.2; another version's name).
    Nedefinovany = 401
    ' s17g002mb: the other version's Fenrevel spreadsheet imports 002's bridge (MostikWinFenrevelDll.5 ImportZExceluOasis) starts; hidden, values of their own
    <System.ComponentModel.Browsable(False)> POPIS_FAKTUR_SHOP = 430
    <System.ComponentModel.Browsable(False)> ZAKAZKA = 431
    <System.ComponentModel.Browsable(False)> PamPriemerNaNahradu = XlsImportPriemeryNaNahrady ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> PamDefiniciaZauctovania = xlsImportPamDefiniciaZauctovania
    <System.ComponentModel.Browsable(False)> NazovUctuZamestnanca = XlsImportNazovUctuZamestnanca
    <System.ComponentModel.Browsable(False)> OchylkyPAM = XlsImportPAMOdchylky
    <System.ComponentModel.Browsable(False)> OdmenyPAM = XlsImportPAMOdmeny
    <System.ComponentModel.Browsable(False)> PremiePAM = XlsImportPAMPremie
    <System.ComponentModel.Browsable(False)> StravnePAM = XlsImportPAMStravne
    <System.ComponentModel.Browsable(False)> HodinyDni = XlsImportPAMHodinyDni
    <System.ComponentModel.Browsable(False)> OdchylkyKod = XlsImportPAMOdchylkyKod
    <System.ComponentModel.Browsable(False)> PAMOdvody = xlsImportPamOdvody
    <System.ComponentModel.Browsable(False)> PAMZamestnanci = xlsImportZamestnanci
    <System.ComponentModel.Browsable(False)> PAMPracovnyPomer = xlsImportPracovnePomery
    <System.ComponentModel.Browsable(False)> PAMRodina = xlsImportRodinniPrislusnici
    <System.ComponentModel.Browsable(False)> ZakladneMzdovePol = XlsImportPamZakladneMzdove
    <System.ComponentModel.Browsable(False)> pamodchylky = XlsImportPAMOdchylky
    <System.ComponentModel.Browsable(False)> pamodmeny = XlsImportPAMOdmeny
    <System.ComponentModel.Browsable(False)> pampremie = XlsImportPAMPremie
    <System.ComponentModel.Browsable(False)> pamstravne = XlsImportPAMStravne
    <System.ComponentModel.Browsable(False)> PamHodinyDni = XlsImportPAMHodinyDni
    <System.ComponentModel.Browsable(False)> PamOdchylkyKod = XlsImportPAMOdchylkyKod
    <System.ComponentModel.Browsable(False)> ZamestnanciPam = xlsImportZamestnanci
    <System.ComponentModel.Browsable(False)> PracovnyPomer = xlsImportPracovnePomery
    <System.ComponentModel.Browsable(False)> RodinnyPrislusnik = xlsImportRodinniPrislusnici
    <System.ComponentModel.Browsable(False)> PamZakladneMzdove = XlsImportPamZakladneMzdove
End Enum

#End Region

''' <summary>
''' The attribute marks this delegate as wsdl-tool output. Its signature pairs with
''' checkVatApproxCompletedEventArgs, so the two change together.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>
Public Delegate Sub checkVatApproxCompletedEventHandler(ByVal sender As Object, ByVal e As checkVatApproxCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>
Public Delegate Sub checkVatCompletedEventHandler(ByVal sender As Object, ByVal e As checkVatCompletedEventArgs)

#Region "Charakter karty"

''' <summary>
''' Values step by ten. The trailing notes tie each value to an outside list, so renumbering
''' would break that match.
''' </summary>
Public Enum eCharakterKarty
    Skladová = 0                 'IN ua_base.DIS__CharakterKarty 
    Obal = 10                    'IN ua_base.DIS__CharakterKarty 
    Komis = 20                   'IN ua_base.DIS__CharakterKarty 
    Neskladová = 30              'IN ua_base.DIS__CharakterKarty 
    <System.ComponentModel.Browsable(False)> NeskladovaPolozka = Neskladová ' s18f: 002 ImportIneXMLOberon (other version's name)
    <System.ComponentModel.Browsable(False)> Neskladova = Neskladová ' s18f: 002 ImportIneXml_IsdocFD (other version's names)
    <System.ComponentModel.Browsable(False)> Skladova = Skladová
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> JCD = 40
    <System.ComponentModel.Browsable(False)> Sluzba = 41
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden (values clear of the end, where other helpers add)
    <System.ComponentModel.Browsable(False)> EkoPoplatky = 70
    <System.ComponentModel.Browsable(False)> Kaucie = 71
    <System.ComponentModel.Browsable(False)> VoucherKarta = 72
    <System.ComponentModel.Browsable(False)> kskcVlastnySortiment = 42
    <System.ComponentModel.Browsable(False)> kskcVlastnyvyrobok = 43
    ' s14g002l: names of the other data version the catalogue-card side (002 SpolfunOasis: service items) uses
    <System.ComponentModel.Browsable(False)> SLUZBA_OS = 44
    <System.ComponentModel.Browsable(False)> SLUZBA_TRANSPORT = 45
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Material = 49
    ' s15g002p: the other data version's catalogue character 002's ImportIne_ZalvivelCsv gives the catalogues of its consignment cards
    <System.ComponentModel.Browsable(False)> Katalogova = 50
    ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
    <System.ComponentModel.Browsable(False)> Bezny = 51
    <System.ComponentModel.Browsable(False)> Poistka = 52
    ' s18d: the undetermined character 002's register window (EditRegPokladnica) sends no product/material type for
    <System.ComponentModel.Browsable(False)> Neurcene = 53
End Enum

#End Region

#Region "Enumy pre programovanie"

''' <summary>
''' Ako je zapísaný kľúč na disku
''' </summary>
Public Enum eAkyJeKluc
    ''' <summary>
    ''' Enum.GetValues lists Zly last, after Casovy, because it sorts by unsigned value.
    ''' </summary>
    Zly = -1
    Ziaden = 0
    Plny = 1
    Casovy = 2
    ' Names the licence windows (014) use for the states above.
    Neplatny = Zly
    NeznamyKluc = Zly
    PlnyKluc = Plny
    CasovyKluc = Casovy
End Enum

''' <summary>
''' Definícia stavu kľúča podľa serveru
''' </summary>
Public Enum eAkoJeZlyKluc
    ''' <summary>
    ''' Only JeOK is positive, and all negatives are failure states. Enum.GetValues lists 0 and
    ''' 1 first, then -4 to -1, because it sorts by unsigned value.
    ''' </summary>
    ZlyDatum = -4                    'nemôže nastať, ak program po štarte získa z web servisu info
    ZlaSdf = -3                      'nemôže nastať, ak program po štarte získa z web servisu info
    Neplatny = -2                    'prvý krát v priebehu hodiny nastať môže, nasledujúce už nie, lebo do Zly ho dá program
    ''' <summary>
    ''' -1 means expired time here but a bad key in eAkyJeKluc. A numeric cast between the two
    ''' enums turns one into the other.
    ''' </summary>
    VyprsalCas = -1                  'prvý krát v priebehu hodiny nastane, ak čas vypršal, stále, ak server nevráti neplatný kľúč alebo nejde na web
    '               vtedy je dôvod obmedziť používanie programu
    Ziaden = 0                       'nemôže nastať, je to stav na lokálnom klientovi
    JeOK = 1                         'všetko je ok
End Enum

''' <summary>
''' Each value equals its bit count, so a cast to Integer gives the count directly; for example,
''' e8 is 8. There is no member for 0.
''' </summary>
Public Enum eDataBits
    <Description("4")> e4 = 4
    <Description("5")> e5 = 5
    <Description("6")> e6 = 6
    <Description("7")> e7 = 7
    <Description("8")> e8 = 8
End Enum

''' <summary>
''' Descriptions are full CLR type names rather than labels, so editing one changes the type
''' name a reader gets.
''' </summary>
Public Enum eDataType
    <Description("System.String")> TString = 0
    <Description("System.Int32")> TInteger = 1
    <Description("System.Decimal")> TDecimal = 2
    <Description("System.Boolean")> TBoolean = 3
    <Description("System.Object")> TObject = 4
    ' s11g002c: the column-type names the DataTableHelper callers of 002/012 use (012's overview panels among them) (own values, so GridReadOnlyData's
    ' Select Case keeps them apart; the description gives the column's CLR type).
    <Description("System.String")> [String] = 10
    <Description("System.Object")> [Object] = 11
    <Description("System.Int32")> Number = 12
    <Description("System.Decimal")> [Decimal] = 13
    <Description("System.Decimal")> Decimal4 = 14
    <Description("System.Decimal")> Money = 15
    <Description("System.Decimal")> AMOUNT = 16
    <Description("System.Decimal")> Currency = 17
    <Description("System.Decimal")> DT_DECIMAL = 18
    <Description("System.Int32")> DT_INT32 = 19
    <Description("System.Double")> [Double] = 20
    <Description("System.Decimal")> Numeric = 21
    <Description("System.String")> [Char] = 22
End Enum

#End Region

#Region "Parametre Systému - CMAX.BaseInfo"

Public Enum eStormDat
    rok = 0            'AON CMAX.pmBaseInfo
    mesiac = 10        'AON CMAX.pmBaseInfo
    den = 20           'AON CMAX.pmBaseInfo
End Enum

#End Region

#Region "Ceny"

''' <summary>
''' Dáta - UloHeader
''' </summary>
Public Enum eAkaCenaTyp
    ''' <summary>
    ''' Numbers 1 to 8 are the price levels. Purchase is 10, but purchase with acquisition costs
    ''' is 40 and is declared before 20 and 30, so declaration order is not numeric order.
    ''' </summary>
    <Description("Podľa výdajného miesta")> <DescriptionEN("By sales outlet")> Podľa_vyd_miesta = 0
    <Description("Cena 1")> <DescriptionEN("Price 1")> Cena_1 = 1
    <Description("Cena 2")> <DescriptionEN("Price 2")> Cena_2 = 2
    <Description("Cena 3")> <DescriptionEN("Price 3")> Cena_3 = 3
    <Description("Cena 4")> <DescriptionEN("Price 4")> Cena_4 = 4
    <Description("Cena 5")> <DescriptionEN("Price 5")> Cena_5 = 5
    <Description("Cena 6")> <DescriptionEN("Price 6")> Cena_6 = 6
    <Description("Cena 7")> <DescriptionEN("Price 7")> Cena_7 = 7
    <Description("Cena 8")> <DescriptionEN("Price 8")> Cena_8 = 8
    <Description("Nákupná")> <DescriptionEN("Purchase price")> Nákupná = 10
    <Description("Nákupná s ON")> <DescriptionEN("Purchase price incl. acquisition costs")> NákupnáON = 40
    <Description("Skladová")> <DescriptionEN("Inventory cost")> Skladová = 20
    <Description("Kalkulačná")> <DescriptionEN("Calculated price")> Kalkulačná = 30
    ' s16g002t: the other version's "entered" price kind 002's Vyroba prices a production receipt with (order value / quantity)
    <Browsable(False)> Zadana = 50
    ' s18g: the other version's spelling of the price levels (002 EditSklad removes unused levels from its issue-price combo)
    <Browsable(False)> Cena1 = Cena_1
    <Browsable(False)> Cena2 = Cena_2
    <Browsable(False)> Cena3 = Cena_3
    <Browsable(False)> Cena4 = Cena_4
    <Browsable(False)> Cena5 = Cena_5
    <Browsable(False)> Cena6 = Cena_6
    <Browsable(False)> Cena7 = Cena_7
    <Browsable(False)> Cena8 = Cena_8
    ' s18h: the other version's price kinds 002's EditWebObchod removes from its export-price choice; hidden
    <Browsable(False)> PredajnaCena = 51
    <Browsable(False)> Individualna = 52
    <Browsable(False)> Oddelovac = 53
    <Browsable(False)> SkupinovaInfo = 54
End Enum

''' <summary>
''' Enum pre Oasis
''' Dáta - DokladyPol - AkaCena
''' Dáta - TovarOP - CenaPodlaOP  
''' Konštante zodpovedá konštanta z Enum eAkaCenaTyp - vyjma eAkaCenaOP.Podľa_typu_dokladu
''' </summary>
Public Enum eAkaCenaOP
    ''' <summary>
    ''' Only 0 differs in meaning from eAkaCenaTyp: by document type here, by sales outlet
    ''' there. Every other number matches, so a numeric cast between the two keeps price kinds 1
    ''' to 8, 10, 20, 30 and 40.
    ''' </summary>
    <Description("Podľa typu dokladu")> <DescriptionEN("By document type")> Podľa_typu_dokladu = 0
    <Description("Cena 1")> <DescriptionEN("Price 1")> Cena_1 = 1
    <Description("Cena 2")> <DescriptionEN("Price 2")> Cena_2 = 2
    <Description("Cena 3")> <DescriptionEN("Price 3")> Cena_3 = 3
    <Description("Cena 4")> <DescriptionEN("Price 4")> Cena_4 = 4
    <Description("Cena 5")> <DescriptionEN("Price 5")> Cena_5 = 5
    <Description("Cena 6")> <DescriptionEN("Price 6")> Cena_6 = 6
    <Description("Cena 7")> <DescriptionEN("Price 7")> Cena_7 = 7
    <Description("Cena 8")> <DescriptionEN("Price 8")> Cena_8 = 8
    <Description("Nákupná")> <DescriptionEN("Shopping")> Nákupná = 10
    <Description("Nákupná s ON")> <DescriptionEN("Shopping with PC")> NákupnáON = 40
    <Description("Skladová")> <DescriptionEN("Stock")> Skladová = 20
    <Description("Kalkulačná")> <DescriptionEN("Calculation")> Kalkulačná = 30
End Enum

''' <summary>
''' 0 is net of VAT, so an unset field means prices without VAT.
''' </summary>
Public Enum eBezDphSDPH
    <Description("Bez DPH")> Cena_bezDPH = 0
    <Description("S DPH")> Cena_sDPH = 1
End Enum

Public Enum eCharakterCeny
    <DescriptionEN("Wholesale")> Veľkoobchodná = 0
    <DescriptionEN("Retail")> Maloobchodná = 10
    <DescriptionEN("Combined")> Kombinovaná = 15
    <DescriptionEN("Do not use")> Nepoužívať = 20
    ' r5c: TBGDocuxWatcher (014) names
    BezDph = 30
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Predajna = 40
    <System.ComponentModel.Browsable(False)> ZADPH = 41
    ' s14g002l: names of the other data version the sales-price panel (002 uPanelPredajneCeny) uses
    <System.ComponentModel.Browsable(False)> Obstaravacia = 42
    <System.ComponentModel.Browsable(False)> Vypoctova = 43
    <System.ComponentModel.Browsable(False)> Fixna = 44
    ' s15g002o: the purchase-price character 002's uPanelGridHistoriaCeny gives price type 9
    <System.ComponentModel.Browsable(False)> NakupnaCena = 45
    ' s16g002s: the issue-price character 002 GridEtikety recomputes a document price with
    <System.ComponentModel.Browsable(False)> Vydajova = 46
    ' s17g002pd: the other version's price kinds 002's print parameter panels (TlacakPEDLparametre, TlacakPrecProtokol, TlacakVIparametre) test
    <System.ComponentModel.Browsable(False)> PercentoNajODoplnku = 47
    <System.ComponentModel.Browsable(False)> PodklProduktuNemaNastCenyAj = 48
    <System.ComponentModel.Browsable(False)> ZakonCeny = 49
    ' s18e: the price character 002's ImportIneCsvOBRAREL computes an item's gross price with
    <System.ComponentModel.Browsable(False)> Sadzba_pre_model_1 = 1850
    ' s18g: the other version's names 002's price-level windows test (EditSklad: a level not used as a price; EditKartaSkupina: a level computed automatically)
    <System.ComponentModel.Browsable(False)> NepouzivatZaCenu = Nepoužívať
    <System.ComponentModel.Browsable(False)> Automatika = 50
End Enum

#End Region

#Region "Štruktúry - Tovkomp"

''' <summary>
''' Uses the same numbers as the price enums: 1 to 8 for levels, 10 purchase, 20 inventory, 30
''' calculated, 40 purchase with ON. Here 0 means a fixed price.
''' </summary>
Public Enum eCenaKomponentu 'Fenrevel_TovarKomp POLE CenaTriedy
    <Description("Pevná")> Pevná = 0
    <Description("Cena 1")> Cena_1 = 1
    <Description("Cena 2")> Cena_2 = 2
    <Description("Cena 3")> Cena_3 = 3
    <Description("Cena 4")> Cena_4 = 4
    <Description("Cena 5")> Cena_5 = 5
    <Description("Cena 6")> Cena_6 = 6
    <Description("Cena 7")> Cena_7 = 7
    <Description("Cena 8")> Cena_8 = 8
    <Description("Nákupná cena")> Nákupná_cena = 10
    <Description("Skladová")> Skladová = 20
    <Description("Kalkulačná")> Kalkulačná = 30
    <Description("Nákupná cena s ON")> Nákupná_cena_s_ON = 40
    ' s14g002j: the other data version's price kind 002's EditKartaKomponent offers for raw materials and external services
    <Browsable(False)> <Description("Ambulantná cena")> AmbulantnaCena = 70
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: VFP's component price code 1 (the last price)
    <Browsable(False)> <Description("Posledná cena")> Posledna = 80
End Enum

''' <summary>
''' Pri prepisovaní dokladov vydaných sa berie do úvahy cenová hladina zo vzorového dokladu a cenové hladiny v 
''' jednotlivých položkách tohto dokladu. Iné pravidlá pre výber cenovej hladiny neboli dohodnuté. V kartách 
''' tovaru neexistuje žiaden mechanizmus umožňujúci zmenu cenovej hladiny. Cenová hladina nemôže byť 
''' individualizovaná. Nie je totožná ani pre karty MJ. Z toho dôvodu nie je cenová hladina ani v žiadnej tabuľke 
''' typu „charakteristika“ vrátane tabuľky zákazníkov.
''' </summary>
Public Enum eCenovaHladina
    ''' <summary>
    ''' 30 has no member here, so a calculated price cast from another price enum gives an
    ''' unnamed value.
    ''' </summary>
    <Description("Nemeniť cenovú hladinu")> Nemeniť_cenovú_hladinu = 0
    <Description("Predajná cena 1")> Predajná_cena_1 = 1
    <Description("Predajná cena 2")> Predajná_cena_2 = 2
    <Description("Predajná cena 3")> Predajná_cena_3 = 3
    <Description("Predajná cena 4")> Predajná_cena_4 = 4
    <Description("Predajná cena 5")> Predajná_cena_5 = 5
    <Description("Predajná cena 6")> Predajná_cena_6 = 6
    <Description("Predajná cena 7")> Predajná_cena_7 = 7
    <Description("Predajná cena 8")> Predajná_cena_8 = 8
    <Description("Nákupná cena")> Nákupná_cena = 10
    <Description("Nákupná cena s ON")> Nákupná_cena_s_ON = 40
    <Description("Skladová")> Skladová = 20
End Enum

''' <summary>
''' Žiadna_cena is declared last, but at 0 it is the default of an unset field and the first
''' item from Enum.GetValues. 50 has no counterpart in the other price enums.
''' </summary>
Public Enum eCenoveHladiny
    <Description("Cena 1")> Cena_1 = 1
    <Description("Cena 2")> Cena_2 = 2
    <Description("Cena 3")> Cena_3 = 3
    <Description("Cena 4")> Cena_4 = 4
    <Description("Cena 5")> Cena_5 = 5
    <Description("Cena 6")> Cena_6 = 6
    <Description("Cena 7")> Cena_7 = 7
    <Description("Cena 8")> Cena_8 = 8
    <Description("Nákupná cena")> Nákupná_cena = 10
    <Description("Skladová")> Skladová = 20
    <Description("Kalkulačná")> Kalkulačná = 30
    <Description("Nákupná cena s ON")> Nákupná_cena_s_ON = 40
    <Description("Z dokladu")> zDokladu = 50
    <Description("Žiadna cena")> Žiadna_cena = 0
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <Browsable(False)> <Description("S overhead")> SOverhead = 60
    <Browsable(False)> <Description("Minimálna s overhead")> MinimSOverhead = 61
    <Browsable(False)> <Description("Plná možná predajná cena")> PlnaMoznaPredajnaCena = 62
    <Browsable(False)> <Description("Plná možná predajná cena s overhead")> PlnaMoznaPredajnaCenaSOverhead = 63
    <Browsable(False)> <Description("Maloobchodná")> MaloobchodnU = 64
    ' s13g021c: the comparative price the labels (021 tParEtikety) default to
    <Browsable(False)> <Description("Porovnávacia cena")> Porovnavacia = 65
    ' s15g002n: the exact price a card's price dialog stores (002 SpolfunOasis marks the card after it)
    <Browsable(False)> <Description("Presná cena")> Presny = 66
    ' s15g002o: price type 9 of 002's GridHistoriaCeny (its comments: "cislo 9", the other purchase price)
    <Browsable(False)> <Description("Ostatná nákupná cena")> OstatnaNakupna = 9
    ' s15g002q: the other version's average price as a markup source (002 EditPredajneCeny reads the catalogue's CenaPriem12)
    <Browsable(False)> <Description("Priemerná cena")> Priemerna = 67
    ' s16g002s: levels 002's EditMJPV never offers for a unit's price (the other version's unused, by-registration-number and formula levels)
    <Browsable(False)> <Description("Nepoužitá")> Nepouzita = 68
    <Browsable(False)> <Description("Podľa IČO")> Podla_reg_ico = 69
    <Browsable(False)> <Description("Pre program formuly")> PreProgramFormuly = 70
    ' s16g002s: label price choices of 002 GridEtikety (wholesale default, the with-VAT price, the distributor price)
    <Browsable(False)> <Description("Veľkoobchod")> Velkoobchod = 71
    <Browsable(False)> <Description("S DPH")> S_DPH = 72
    <Browsable(False)> <Description("Distribútorská cena")> eDistributorskaCena = 73
    ' s18z: levels of the other version that 002's FormVypocetZapozicek takes out of its price choice (none is offered here)
    <Browsable(False)> <Description("Cena shop")> Oasis_CenaShop = 74
    <Browsable(False)> <Description("Cena")> Cena = 75
    <Browsable(False)> <Description("Základná bez DPH")> Zakladna_bez_DPH_nepouziva_sa = 76
    ' s18c: the internal level 002 EditShopZakaznickaKartaTyp always removes from a card type's price choices
    <Browsable(False)> <Description("Interná")> Interna = 77
    ' s18d: levels of the other version that 002's register window (EditRegPokladnica) takes out of its price list
    <Browsable(False)> <Description("PZ bez DPH")> PZBezDph = 79
    <Browsable(False)> <Description("PZ s DPH")> PZSDph = 80
    <Browsable(False)> <Description("PZ poznámka")> PZPoznamka = 81
    <Browsable(False)> <Description("PZ prodejka")> PZProdejka = 82
    <Browsable(False)> <Description("Vlastná cena")> ownPrice = 83
End Enum

Public Enum eCharakterPolozky 'Fenrevel_PolozkyDokladu
    Základná = 0           'FENREVEL - normálna položka
    [KorekciaOasis] = 10   'nenulová opravná položka z OASISu
    [KorekciaShop] = 20    'nenulová opravná položka zo Shopu
    [Zlava] = 30           'položka generovaná pri automatickom pridelení kumulatívnej zľavy
    VratenieTovaruShop = 50     'vrátenie tovaru v pokladni
    [Dobropis] = 55             'opravná položka zo Shopu
    [Vyrobok] = 60              'aktuálny riadok Výrobky (Tovaru)
    [KomponentVyrobku] = 70     'aktuálny riadok Komponenty (Komponentov Výrobku)
    [Sada] = 80                 'aktuálny riadok Sady (Tovaru)
    [KomponentSady] = 90        'aktuálny riadok Komponenty (Komponenty Sady)
    [KomponentSadyVymazany] = 100  'vymazaný riadok Komponenty (Komponenty Sady)
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Vyroba = 110
    <System.ComponentModel.Browsable(False)> Lavicka = 111
    <System.ComponentModel.Browsable(False)> PK = 112
    <System.ComponentModel.Browsable(False)> PV = 113
    <System.ComponentModel.Browsable(False)> PS = 114
    <System.ComponentModel.Browsable(False)> Su = 115
    <System.ComponentModel.Browsable(False)> SS = 116
    ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
    <System.ComponentModel.Browsable(False)> Komentar = 117
    <System.ComponentModel.Browsable(False)> SkladovyPodIndex = 118
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden
    <System.ComponentModel.Browsable(False)> Faktura = 130
    <System.ComponentModel.Browsable(False)> ZaokruhlenieKDph = 131
    ' s17g002pd: the other version's line of a component combination (002 TlacakObjednavkaKominov leaves it out of its sums)
    <System.ComponentModel.Browsable(False)> KombinaciaKomponentov = 119
    ' s18d: the other version's deposit line (002 RpFiskalPro marks the deposit items of register receipts)
    <System.ComponentModel.Browsable(False)> ZC = 132
End Enum

''' <summary>
''' 0, 50 and 55 match eCharakterPolozky. From 60 up the same numbers mean different things: 60
''' is Vyrobok there and Dph68D here. A numeric cast between the two holds only for 0, 50 and
''' 55.
''' </summary>
Public Enum eCharakterPolozkyDph
    Základná = 0           'Dph1 normálna položka
    <Description("Korekcia pri CM")> [KorekciaPriCM] = 1        'korekcia pri CM
    <Description("Dopísaná korekcia")> [DopisanaKorekcia] = 2
    <Description("Korekcia VFP")> [KorekciaVFP] = 3               'Odvodená korekcia záznamu VFP
    <Description("Vrátenie tovaru SHOP")> VratenieTovaruShop = 50
    [Dobropis] = 55
    [Dph68D] = 60
    [PDF] = 70
    [JCD] = 80
    ' Named by 014's uPanelGridDPH (r5d).
    <Description("Zľava")> ZlavaDrop = 90
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    ObsahujeMajetokPodlaIFRS = 95
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <Description("Potvrdený predpis DPH")> PotvrdenyPredpisDph = 100
    <Description("Vrátená záloha")> VratenaZaloha = 110
    <Description("Vystavená FA daňová záloha")> VystavenaFaDaZaloha = 120
    ' s15g002p: the other data version's VAT-line kind 002's ImportIneXmlEcosunPE gives its base corrections
    <Description("Korekcia základov")> <System.ComponentModel.Browsable(False)> KorekciaZakladov = 130
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden
    <System.ComponentModel.Browsable(False)> KorekciaDoklad = 150
    <System.ComponentModel.Browsable(False)> VfpCmCelkom = 151
    ' s18c: the VAT balance line 002's ShopUzavierkaDenna adds to the closing document (differences to its VAT totals); hidden
    <Description("Vecná korekcia")> <System.ComponentModel.Browsable(False)> VecnaKorekcia = 152
End Enum

#End Region

#Region "Typ výkladovej karty"

Public Enum eTypVykladKarty
    VykladkyKarta = 10             'Kompletná kalkulácia dokladu
    VykladkoveMZ = 20              'Kompletná mzdová kalkulácia a vyplňovanie dokl. PAM
    VykladkoveAKY = 30             'Akcie
End Enum

Public Enum eCmmsTypLicApp
    Firemná = 0
End Enum

Public Enum eCrmTypLicApp
    Firemná = 0
    Právnická = 1
    HIS = 2
End Enum

Public Enum eBITypLicApp
    <DescriptionEN("Company")> Firemná = 0
End Enum

#End Region

''' <summary>
''' OrderByValue carries a key separate from the value. DPH1 is 1050 with key 1150, User is 1000
''' with 9998, and Zdruzeny is 999 with 9999. Sorting by that key puts DPH1 after the Oasis
''' entries and User and Zdruzeny last. Sorting by value puts Zdruzeny and User first and DPH1
''' between EcoSun3 and Oasis1.
''' </summary>
Public Enum eBiPrehladTyp 'BI_PrehladyHlavicka POLE TypPrehladu, 000160
    <Description("EcoSun1 - Prehľad úloh"), DescriptionEN("EcoSun1 - Task overview"), OrderByValue(1001)> EcoSun1 = 1001
    <Description("EcoSun2 - Prehľad prípadov"), DescriptionEN("EcoSun2 - Case overview"), OrderByValue(1002)> EcoSun2 = 1002
    <Description("EcoSun3 - Výkaz prác"), DescriptionEN("EcoSun3 - Work report"), OrderByValue(1003)> EcoSun3 = 1003
    <Description("Oasis1 - Prehľad tržieb a marže"), DescriptionEN("Oasis1 - Sales and margin overview"), OrderByValue(1101)> Oasis1 = 1101
    <Description("Oasis2 - Stav pohľadávok FV"), DescriptionEN("Oasis2 - Receivables balance FV"), OrderByValue(1102)> Oasis2 = 1102
    <Description("Oasis3 - Stav záväzkov FD"), DescriptionEN("Oasis3 - Payables balance FD"), OrderByValue(1103)> Oasis3 = 1103
    <Description("Oasis4 - Stav skladu"), DescriptionEN("Oasis4 - Stock balance"), OrderByValue(1104)> Oasis4 = 1104
    <Description("Oasis7 - Prehľad nákupu"), DescriptionEN("Oasis7 - Purchase overview"), OrderByValue(1107)> Oasis7 = 1107
    <Description("Oasis8 - Prehľad všetkých pohybov"), DescriptionEN("Oasis8 - All movements overview"), OrderByValue(1108)> Oasis8 = 1108
    <Description("DPH1 - Prehľad DPH"), DescriptionEN("DPH1 - VAT overview"), OrderByValue(1150)> DPH1 = 1050
    <Description("PAM9 - Dochádzka"), DescriptionEN("PAM9 - Attendance"), OrderByValue(1509)> Pam9 = 1509
    <Description("Vlastný prehľad"), DescriptionEN("Custom overview"), OrderByValue(9998)> User = 1000
    <Description("Združený prehľad"), DescriptionEN("Combined overview"), OrderByValue(9999)> Zdruzeny = 999
    ' Added for 014 (NovyBiPrehlad, EditBiPrehlad): the types the new-overview dialog offers and the other version's overview names.
    <Description("Koty"), OrderByValue(1510)> Koty = 1510
    <Description("Žiadny"), DescriptionEN("None"), OrderByValue(1511)> Ziadny = 1511
    <Description("Definované kritérium"), DescriptionEN("Defined criterion"), OrderByValue(1512)> DefinovaneKriterium = 1512
    <Description("FENREVELRocne"), OrderByValue(1513)> FENREVELRocne = 1513
    <Description("OASJFVpVp"), OrderByValue(1514)> OASJFVpVp = 1514
    <Description("OASJFVpPv"), OrderByValue(1515)> OASJFVpPv = 1515
    <Description("PlanYerazdrCrHpCzk"), OrderByValue(1516)> PlanYerazdrCrHpCzk = 1516
    ' r5e: an unset type (0); uPanelGridBIZdruzene offers every overview but that
    <Description("Nedefinovaný"), DescriptionEN("Undefined"), OrderByValue(0)> Nedefinovane = 0
End Enum

Public Enum eCalririoLabelFormat 'sdsCalririoLabels su dve tlače rôznej veľkosti
    <Description("a6")> <DescriptionEN("a6")> a6 = 0
    <Description("a4")> <DescriptionEN("a4")> a4 = 1
End Enum

#Region "Nastavovane parametre evid. listu"

Public Enum eDmvDruhPriznania '000954
    Daňové_priznanie = 0
    Opravné_daňové_priznanie = 1
    Dodatočné_daňové_priznanie = 2
End Enum

''' <summary>
''' 0 is a natural person, which is also the default of an unset field.
''' </summary>
Public Enum eDmvFyzickaPravnicka '000660
    <Description("Fyzická osoba")> FyzickáOsoba = 0
    <Description("Právnická osoba")> PrávnickáOsoba = 1
    <Description("Zahraničná osoba")> ZahraničnáOsobaNemáIČDPH = 2
End Enum

''' <summary>
''' Values are positions: B is 1, there is no A, and 0 means none.
''' </summary>
Public Enum eDmvParagraf4oslob '000670
    Žiadny = 0
    B = 1
    C = 2
    D = 3
End Enum

''' <summary>
''' A letter's value is its alphabet index from zero, so E is 4.
''' </summary>
Public Enum eDmvParagraf3dan '000680
    A = 0
    B = 1
    C = 2
    D = 3
    E = 4
End Enum

''' <summary>
''' The value is the position, not the paragraph number. Ods.1 is 0 and ods.3 is 1, and
''' paragraph 2 has no member. The Description holds the printed text.
''' </summary>
Public Enum eDmvParagraf9 '001190
    <Description("ods.1")> Odstavec1 = 0
    <Description("ods.3")> Odstavec3 = 1
    <Description("ods.4")> Odstavec4 = 2
    <Description("ods.5")> Odstavec5 = 3
    <Description("ods.6")> Odstavec6 = 4
    <Description("ods.7")> Odstavec7 = 5
End Enum

Public Enum eDmvPodavajucaOsoba '000780
    Nikto = 0
    Zástupca = 1
    Dedič = 2
    Správca_v_konkurznom_konaní = 3
    Likvidátor = 4
    Štatutárny_zástupca = 5
    Právny_nástupca = 6
End Enum

Public Enum eDmvVrateniePreplatku '000960
    <Description("Nežiadam preplatok")> NeziadamPreplatok = 0
    <Description("Poštovou poukážkou")> Poukazkou = 1
    <Description("Na účet")> Na_ucet = 2
End Enum

#End Region

#Region "Dmv"

''' <summary>
''' Values are list positions. L was added at 17, after O4, not beside the L categories at 0 to
''' 6.
''' </summary>
Public Enum eDmvKategoria
    L1e = 0
    L2e = 1
    L3e = 2
    L4e = 3
    L5e = 4
    L6e = 5
    L7e = 6
    M1 = 7
    M2 = 8
    M3 = 9
    N1 = 10
    N2 = 11
    N3 = 12
    O1 = 13
    O2 = 14
    O3 = 15
    O4 = 16
    L = 17
End Enum

Public Enum eDmvTypHnacichNaprav
    Neurčené = 0
    <Description("So vzduchovým pružením alebo s ekvivalentným zariadením")> VzduchovéPruženie = 1
    <Description("S inými systémami pruženia")> InýSystémPruženia = 2
End Enum

''' <summary>
''' N3sBA_BB and N3sBC_BD split by the body codes that eDmvDruhKaroserie holds.
''' </summary>
Public Enum eDmvSadzbaTypVozidla
    Neurčené = 0
    <Description("L, M1")> L_M1 = 1
    <Description("N1")> N1 = 2
    <Description("M2, N2")> M2_N2 = 3
    <Description("M3")> M3 = 4
    <Description("M3, N3 s kódom karosérie BA alebo BB")> N3sBA_BB = 5
    <Description("N3 s kódom karosérie BC alebo BD")> N3sBC_BD = 6
    O1 = 7
    O2 = 8
    O3 = 9
    O4 = 10
End Enum

''' <summary>
''' 0 is unset here, as in the two enums above, so a field never assigned reads as Neurčené.
''' </summary>
Public Enum eDmvDruhKaroserie
    Neurčené = 0
    BA = 1
    BB = 2
    BC = 3
    BD = 4
    ' s17g012k: 012 EditDmvVykazDetail_2025's tractor / semi-trailer kinds of another version (its Ťahač / Náves boxes)
    <Browsable(False)> TAHAC_OSOBNY = 5
    <Browsable(False)> TAHAC_NAKLADNY = 6
    <Browsable(False)> NAVES_OSOBNY = 7
    <Browsable(False)> NAVES_NAKLADNY = 8
End Enum

''' <summary>
''' SK is 0, so an unset country field reads as SK.
''' </summary>
Public Enum eCountryCode
    <Description("SK - Slovenská republika")> SK = 0
    <Description("CZ - Česká republika")> CZ = 1
End Enum

#End Region

Public Enum eDelenieStav 'RC.Delenie POLE StavDelenia
    Plánované = 0
    Zaradené = 1
    Hotové = 2
    <Description("Prijaté na sklad")> PrijatéNaSklad = 3
    ' s17g002y: the shipment states of the other version (002 uPanelGridExpediciaSarze's state filter: no DL, DL being
    ' made, DL created, DL sent); no state of a cutting record means the same
    <Browsable(False)> none = 4
    <Browsable(False)> NaDLSpracuje = 5
    <Browsable(False)> NaDLBazeCreated = 6
    <Browsable(False)> NaDLOdoslane = 7
End Enum

#Region "Rodné čísla"

Public Enum eAAlebo 'AON RC.RodneCisla
    <DescriptionEN("Or")> Alebo = 0
    <DescriptionEN("And")> A = 1
End Enum

#End Region

''' <summary>
''' FV and FD are 10 and 20 here but 20 and 21 in eDennikModul. The same name does not carry the
''' same number across the two enums.
''' </summary>
Public Enum eAgendaDokladuDPH
    Žiadna = 0
    [FV] = 10
    [RP] = 15 'zjednodušená príjmová faktúra
    [FD] = 20
    [PDFV] = 30
    [PDFD] = 40
    [Úhrada] = 50
    [PPD] = 60  'Priznané platby - daňový doklad súvisiaci s platbou
    [VPD] = 70  'Vrátené platby - daňový doklad súvisiaci s platbou
    [Denník] = 80
    [PeňažnýDenník] = 90
End Enum

Public Enum eCinnostGrafika 'Grafické štúdiá - FGraf.pmGrafika
    <Description("Výroba spotu")> <DescriptionEN("Spot production")> Výroba_spotu = 1
    Render = 2
    <DescriptionEN("Combination")> Kombinácia = 3
End Enum
