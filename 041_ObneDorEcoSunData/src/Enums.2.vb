Imports System.ComponentModel
Imports ObneDor.Fw.Data

''' <summary> Smer účtovných prípadov pre faktúry, pokladničné doklady, interné doklady, dobropisy, ... </summary>
Public Enum eFunkcia
    ''' <summary>
    ''' The values are +1 and -1, so multiplying an amount by the numeric value applies the
    ''' direction: 250 with Mínus gives -250. There is no 0 member, so an unset eFunkcia holds a
    ''' value that is neither.
    ''' </summary>
    Plus = 1
    Mínus = -1
End Enum
''' <summary> Smer účtovných prípadov pre položky pokladničných dokladov, banky (diskutabilné) </summary>
Public Enum eFunkciaMJ
    ''' <summary>
    ''' Same +1/-1 pattern as eFunkcia. An unset value (0) is neither member.
    ''' </summary>
    Krát = 1
    Deleno = -1
    <System.ComponentModel.Browsable(False)> Nasobok = Krát ' s18f: 002 ImportIneXml_IsdocFD (other version's name)
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: an unset function
    <System.ComponentModel.Browsable(False)> Nedefinovana = 0
End Enum
''' <summary> Smer účtovných prípadov podľa príjem/výdaj </summary>
Public Enum eJUPV
    Neurčené = 0
    Príjem = 1
    Výdaj = 2
    Oboje = 3 ' r5e: both directions (EditPenaznyDennikBase movement lookups)
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> PV = 10
    <System.ComponentModel.Browsable(False)> VP = 11
    ' s18g: the other version's names of the directions 002's stock and card-group windows filter money-journal movements by
    <System.ComponentModel.Browsable(False)> PrijemPenazPriVydajiTovarov = Príjem
    <System.ComponentModel.Browsable(False)> VydajPenazPriNakupeTovarov = Výdaj
    <System.ComponentModel.Browsable(False)> PD = 12
End Enum
''' <summary> 1. časť agendy účtovníctva - jednoduché účtovníctvo Pokladňa, Banka, Priebežná položka Ostatné (vrátane miezd), Sociálny fond </summary>
Public Enum eJUagenda
    <Description("Pokladňa")> Pokladna = 1
    <Description("Banka")> Banka = 2
    <Description("Iný príjem/iný výdaj")> InyPrijem_InyVydaj = 3
    <Description("Priebežná položka")> PriebeznaPolozka = 4
    <Description("Sociálny fond ")> SocialnyFond = 5
    ' Agendas 014's EditPenaznyDennik (both halves) names (r5d).
    <Description("BS")> BS = 20
    <Description("Dilidilektor")> Dilidilektor = 21
    ' r5e: agendas VyberJuAgendaHelper/EditSaldoUhrada name
    <Description("Dane - DPH")> DaneODPH = 6
    <Description("Faktúry prijaté")> FakturyPrijate = 7
    <Description("Peňažný denník")> PenaznyDennik = 8
    ' g012: other versions' names of the same agendas (012's money journal overviews and agenda form)
    AgendaPokladna = Pokladna
    PPD = Pokladna
    Hotovost = Pokladna
    AgendaBanka = Banka
    BPD = Banka
    ZaznamyAsystent = InyPrijem_InyVydaj
    IVPP = InyPrijem_InyVydaj
    OstatnePV = InyPrijem_InyVydaj
    Priebezna = PriebeznaPolozka
    FKSP_SF = SocialnyFond
    PenaznyDennikSociálnyFond = SocialnyFond
End Enum
''' <summary> 2. časť agendy účtovníctva - jednoduché účtovníctvo Pokladne, Banky, Priebežnej položky, Ostatné (vrátane miezd), Sociálny fond - účtovné pohyby </summary>
Public Enum eJUpohyb
    ''' <summary>
    ''' Each value equals the number at the start of its description, 14 to 32. The entries from 40
    ''' on have no number in their text.
    ''' </summary>
    <Description("14 Predaj tovaru")> PredajTovaru_14 = 14
    <Description("15 Predaj výrobkov a služieb")> PredajVyrobkovAsluzieb_15 = 15
    <Description("16 Iné povyšujúce")> InePovysujuce_16 = 16
    <Description("18 Zásoby")> Zasoby_18 = 18
    <Description("19 Služby")> Sluzby_19 = 19
    <Description("20 Mzdy")> Mzdy_20 = 20
    <Description("21 Platby do fondov")> PlatbyDoFondov_21 = 21
    <Description("22 Ostatné výdavky")> OstatneVydavky_22 = 22
    <Description("23 Tvorba sociálneho fondu")> TvorbaSocialnehoFondu_23 = 23
    <Description("24 Zdanené pri zdroji zrážkou")> ZdanenePriZdrojiZrazkou_24 = 24
    <Description("25 DPH")> DPH_25 = 25
    <Description("26 Úvery, Dotácie, Dary, Vklady, iné")> UveryDotacieDaryVklady_26 = 26
    <Description("27 Iný príjem")> SocialnyFondTvorba_27 = 27
    <Description("28 Nákup investič. a finanč. majetku")> NakupInvesticFinancMajetku_28 = 28
    <Description("29 Platba dane z príjmu")> PlatbaDaneZprijmu_29 = 29
    <Description("30 Platba DPH")> PlatbaDPH_30 = 30
    <Description("31 Os. spotreba, Dary, Rezerva, iné")> SpotrebaDaryRezerva_31 = 31
    <Description("32 Sociálny fond - čerpanie")> SocialnyFondCerpanie_32 = 32
    ' The two overpayment columns (014 parJuDPH keeps them out of the overpayment movement lookups).
    <Description("09 Preplatky prijaté")> PreplatkyPrijate_09 = 9
    <Description("11 Preplatky vydané")> PreplatkyVydane_11 = 11
    <Description("Priebežná položka")> PriebeznaPolozka = 40
    <Description("Rozúčtovanie (rozdelenie) položky")> Rozuctovanie = 41
    <Description("Sociálny fond nevykazovaný")> SocialnyFondNevykazovany = 42
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    ' the non-profit chart's names of the same report columns (value = column number)
    ObecneUpravy = 14
    CestovneNahrady = 15
    SkolenieVyskum = 16
    Reprezentacia = 18
    SocialnoZdravotne = 19
    ProjektoveVydavky = 20
    Pristroje = 21
    ZnizeniaOprav = 22
    Elektrina = 23
    ProjektoveSluzby = 24
    ProjektoveMaterialy = 25
    PodlaDohod = 26
    BezneTransfery = 27
    Ostatne = 28
    ZivnostenskePrijmy = 29
    CuzoveVydavky = 30
    GrantoveVydavky = 31
    AkciePodniky = 32
    Riadok41SumarPodlaDohod = 41
    ' g012f: 012 GridPenaznyDennikPolSocialnyFond's social-fund columns (another version); no column here has a clear match
    FO_Zakladny_fond_za_patricny_rok = 951
    FO_Socialny_fond_vyuziti_vo_vlastnej_rezii = 952
    FO_Socialny_fond_vyuziti_s_DPS = 953
    ' s17g012k: 012 EditPohybCleneniePenaznyDennik's movement columns of another version (transfers between cash and
    ' money units, other movements to receivables/liabilities, extraordinary items); no column here has their meaning
    <Browsable(False)> _0_prevodKPokl = 954
    <Browsable(False)> _0_prevodZPokl = 955
    <Browsable(False)> _0_prevodNaInuPenaznuJ = 956
    <Browsable(False)> _0_InyPohybKDaPoUcKz = 957
    <Browsable(False)> _0_InyPohybKNeDaPoUcKz = 958
    <Browsable(False)> _0_InyPohybKDaPoUcKzDuznik = 959
    <Browsable(False)> _0_InyPohybKNeDaPoUcKzDuznik = 960
    <Browsable(False)> _0_InyPohybZDaPoUcKz = 961
    <Browsable(False)> _0_InyPohybZNeDaPoUcKz = 962
    <Browsable(False)> _0_InyPohybKDaPoUcZaz = 963
    <Browsable(False)> _0_InyPohybKNeDaPoUcZaz = 964
    <Browsable(False)> _0_InyPohybKDaPoUcZam = 965
    <Browsable(False)> _0_InyPohybKNeDaPoUcZam = 966
    <Browsable(False)> _0_InyPohybZDaPoUcZaz = 967
    <Browsable(False)> _0_InyPohybZNeDaPoUcZaz = 968
    <Browsable(False)> _0_penaznyDennik_MimoriadnyVydaj1 = 969
    <Browsable(False)> _0_penaznyDennik_MimoriadnyPrijem1 = 970
    <Browsable(False)> _0_vydaj_darcekyLiecenieZamestnancov = 971
    <Browsable(False)> _0_vydajKPouzitiu = 972
    <Browsable(False)> _0_vydaj_platbaBezDPH = 973
    <Browsable(False)> _0_vydajKPouzitiu2 = 974
End Enum
''' <summary> Šírka účtovnej osnovy </summary>
Public Enum eJUTypLicApp
    Firemná = 0
    Neziskovka = 1
End Enum
Public Enum eImportVfpStav
    Nič = 0
    OK = 1
    Chyba = 2
    Prerusene = 3
    Varovanie = 4
End Enum
Public Enum eFaSkl
    FA = 1
    SKL = 2
    ''' <summary>
    ''' Dual is declared last but has the value 0, so an unset eFaSkl holds Dual.
    ''' </summary>
    Dual = 0
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Nezadane = 10
    <System.ComponentModel.Browsable(False)> DL = 11
    <System.ComponentModel.Browsable(False)> FenrevelShop = 12
    <System.ComponentModel.Browsable(False)> FixSkl = 13
    <System.ComponentModel.Browsable(False)> SkladOdberatelPokladni_Volajuci = 14
    <System.ComponentModel.Browsable(False)> Dodaciel = 15
    <System.ComponentModel.Browsable(False)> Odberatel_Sklad = 16
    <System.ComponentModel.Browsable(False)> NAskl = 17
    <System.ComponentModel.Browsable(False)> FaDosla = 18
    <System.ComponentModel.Browsable(False)> SkladOdber = 19
    <System.ComponentModel.Browsable(False)> Pelvino = 20
    <System.ComponentModel.Browsable(False)> Predajny = 21
    <System.ComponentModel.Browsable(False)> Ina = 22
End Enum
''' Položky účtovného dokladu sa generujú Hromadný (=nič), Po skladoch, Po dokladoch
Public Enum eGenerSkladDoklad
    <Description("Hromadný")> Hromadný = 0
    ''' <summary>
    ''' Implicit values follow on: PoSkladoch is 1 and PoDokladoch is 2. Inserting or reordering
    ''' members renumbers the ones after them.
    ''' </summary>
    <Description("Po skladoch")> PoSkladoch
    <Description("Po dokladoch")> PoDokladoch
End Enum
''' <summary> Zaokrúhľovacie rozdiely sa generujú Automaticky, Na účet </summary>
Public Enum eGenerZaokRozdiely
    <Description("Automaticky")> Automaticky = 0
    ''' <summary>
    ''' Implicitly 1.
    ''' </summary>
    <Description("Na účet")> NaÚčet
End Enum
''' <summary> Zber hodnôt z dph za obdobie, výber X </summary>
Public Enum eGenerDPH
    <Description("Za obdobie")> ZaObdobie = 0
    ''' <summary>
    ''' Implicitly 1.
    ''' </summary>
    <Description("Označené X")> OznacX
End Enum
Public Enum eDruhCeny
    <Description("Bežná")> Bezna = 0
    ''' <summary>
    ''' Implicit values are Zlava 1, Vypredaj 2 and Novinka 3. Adding a member in between renumbers
    ''' the rest.
    ''' </summary>
    <Description("Zľava")> Zlava
    <Description("Výpredaj")> Vypredaj
    <Description("Novinka")> Novinka
    ' r8a: member 021's ImportDBF (another version's VFP price-list import) names
    <Description("Neurčená bez DPH")> NeurceneBezDPH = 4
    ' s14g002l: the other data version's price kinds (002 uPanelPredajneCeny renames their items per customer)
    <Browsable(False)> Akcia = 5
    <Browsable(False)> Tip = 6
End Enum

''' <summary> Forma uhrady </summary>
Public Enum eFormaUhrady
    ''' <summary>
    ''' PP has no explicit value, so it is 0 here, while eFormaUhradyOrg gives PP 1 and uses 0 for
    ''' Nezadaná. Converting PP by number therefore yields Nezadaná. All other members have the same
    ''' number in both enums.
    ''' </summary>
    <Description("Prevodný príkaz")> PP
    <Browsable(False)> PrevodnyPrikaz = PP ' s18f: 002 ImportIneXstationWelvaTor (other version's name)
    <Browsable(False)> Bankovy_prevod = PP ' s18f: 002 ImportIneXml_ISPadmin (other version's names; Postova_poukazka as in ExportToXmlPohoda)
    <Browsable(False)> Postova_poukazka = eSlozenka
    <Browsable(False)> ine = Iná
    ' s18f: the other version's names 002's ImportIneXml_LorvezoFa gives the Zp_Platby codes (P, B, other: undetermined)
    <Browsable(False)> Prevodom = PP
    <Browsable(False)> _10_Karta = PlatobnaKarta
    <Browsable(False)> _0_Hotovost = HOT
    <Browsable(False)> _99_Neurcena = Nedefinovane
    <Browsable(False)> ZUcXMLFile = Nedefinovane
    <Description("Hotovosť")> HOT = 10
    <Description("Dobierka")> DOB = 20
    <Description("Interný doklad")> ID = 30
    <Description("Zápočet")> ZAP = 40
    <Description("Kurzový rozdiel")> KR = 50
    <Description("Závierkový kurzový rozdiel")> ZKR = 51
    <Description("Zúčt.pred.")> ZauctPreddavku = 60
    <Description("Platobná karta")> PlatobnaKarta = 71
    <Description("Inkaso")> Inkaso = 80
    <Description("Online zaplatené")> OnlineZaplatene = 90
    <Description("Online prevod na účet")> OnlinePrevodNaUcet = 91
    Iná = 99
    ' r5e: EditSaldoUhrada: payments read from a GPC bank statement, and an unset form
    <Description("GPC")> GPC = 100
    <Description("Nedefinovaná")> Nedefinovane = 101
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <Description("Slovenská pošta s PZ zúčtovaním")> SlovenskaPostaSPZuctovanim = 110
    <Description("Poštou")> Postou = 111
    <Description("Registrované stvrdenie pošte")> RegistrovaneStvrdeniePoste = 112
    <Description("Vysporiadanie")> Vysporiadanie = 113
    <Description("Prevod vopred")> cPrevod_vopred = 114
    ' s13g021c: the Obrirex web order import (021 ImportXMLWebObjObrirex) gives it to payment id "OS"
    <Browsable(False)> <Description("Zahraničná")> Zahranicna = 115
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: VFP's payment code IP
    <Browsable(False)> <Description("Import salda")> ImportSaldo = 180
    ' s14g002k: names of the other data version (002 ExportToXmlMRP eBezUhrady/eSlozenka, ExportToXmlPohoda Koncept/Postova_poukazka: the 'draft' and 'postal' payment types)
    <Browsable(False)> <Description("Bez úhrady")> eBezUhrady = 170
    <Browsable(False)> <Description("Složenka")> eSlozenka = 171
    ' s15g002p: the other data version's 'by cheque' 002's ExportToXmlPohodaDLvp writes as creditcard
    <Browsable(False)> <Description("Šekom")> Šekov = 172
    ' s17g002pd: the other version's payment form 002's TlacakNevysporiadanychUhrad follows from a proforma's payment
    <System.ComponentModel.Browsable(False)> PDP = 173
    ' s18e: payment forms 002's ImportIneCsvOBRAREL sets (bank transfer; the proforma code IP)
    <System.ComponentModel.Browsable(False)> Prevod = PP
    <System.ComponentModel.Browsable(False)> Iktura_Proforma = 1850
    ' s18d: forms of payment of the other version 002's RpFiskalPro gives terminal and voucher-card tenders
    <System.ComponentModel.Browsable(False)> CashBack = 174
    <System.ComponentModel.Browsable(False)> VoucherKarta_3 = 175
End Enum
Public Enum eFormaUhradyOrg
    ''' <summary>
    ''' 0 means no payment method was chosen. In eFormaUhrady the same 0 is PP.
    ''' </summary>
    <Description("Nezadaná")> Nezadaná = 0
    <Description("Prevodný príkaz")> PP = 1
    <Description("Hotovosť")> HOT = 10
    <Description("Dobierka")> DOB = 20
    <Description("Interný doklad")> ID = 30
    <Description("Zápočet")> ZAP = 40
    <Description("Kurzový rozdiel")> KR = 50
    <Description("Závierkový kurzový rozdiel")> ZKR = 51
    <Description("Zúčt.pred.")> ZauctPreddavku = 60
    <Description("Platobná karta")> PlatobnaKarta = 71
    <Description("Inkaso")> Inkaso = 80
    <Description("Online zaplatené")> OnlineZaplatene = 90
    <Description("Online prevod na účet")> OnlinePrevodNaUcet = 91
    Iná = 99
    ' Names another version of the program uses (014 r5f callers).
    Kurier = 100
    Sporo = 101
    VlastíZákazník = 102
End Enum

''' <summary> Hladina DPH v tabuľke </summary>
Public Enum eDphTyp
    Základná = 100
    Znížená = 200
    Nulová = 300
    ' Names another version of the program uses (014 r5f callers).
    DphTuz = 400
    MaloobchodPF = 500
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Vypocitane0 = 670
    <System.ComponentModel.Browsable(False)> Vypocitane = 671
    <System.ComponentModel.Browsable(False)> OsobitnaSadzba = 672
End Enum

''' <summary> Hladina DPH v tabuľke </summary>
Public Enum eDphTyp1
    ''' <summary>
    ''' Shares 100/200/300 with eDphTyp, but the members at 100 and 200 have different names, so a
    ''' numeric conversion maps Základná to Základná_Znížená.
    ''' </summary>
    Základná_Znížená = 100
    Základná_Znížená_2 = 200
    Nulová = 300
    ' Names another version of the program uses (014 r5f callers).
    DphZakladna = Základná_Znížená
    Zakladna = Základná_Znížená ' g012: 012 EditPokladna, EditAgendaPenaznyDennik
    DphTuz = 400
    Zahranicny = 500
    Tuzemsko = 600
End Enum

''' <summary> Druh dokladu pre potreby elektronickej faktúry </summary>
Public Enum eEfakturaTypDokladu
    <Description("Neurčený")> Neurceny = 0
    <Description("Faktúra")> Faktura = 1
    <Description("Dobropis")> Dobropis = 2
    <Description("Preddavok")> Preddavok = 3
End Enum

''' <summary> Výsledok pokusu pri práci s elektronickou fakturou </summary>
Public Enum eEfakturaVysledokPokusu
    NebolOdoslany = 0
    PrijatyPostarom = 10
    DefinitivneOdmietnuty = 20
    VysledokNeznamy = 30
    KonfliktIdempotencie = 40
    ' s15g002r: the other version's send window (002 EfakturyOdoslanieWin) handles it with VysledokNeznamy
    <System.ComponentModel.Browsable(False)> ChybaInfrastruktury = 50
End Enum

Public Enum eEfakturaStavOdoslaniaVE
    <Description("Treba odoslať")> Odoslat = 0
    <Description("Neodosiela sa")> Neodoslat = 1
    <Description("Iná chyba")> Chyba = 6
    <Description("Odoslaná")> Odoslana = 8
    ''' <summary>
    ''' Neodoslana (9) is the send-error state. Neodoslat (1) marks a document that is not sent at
    ''' all.
    ''' </summary>
    <Description("Chyba pri odosielaní")> Neodoslana = 9
End Enum

''' <summary> Stav prijatia súboru z efakturačného portálu </summary>
Public Enum eFakturaStavPrijatia
    <Description("Nedefinovaný")> Nedefinovany = 0

    ''' <summary>
    ''' Receipt and validation states use the 100s and import states use the 200s. 0 is the only
    ''' value outside these bands.
    ''' </summary>
    <Description("Prijatá")> Prijata = 100
    <Description("Validácia úspešná")> ValidaciaUspesna = 110
    <Description("Validácia neúspešná")> ValidaciaNeuspesna = 111
    <Description("Duplicitná")> Duplicitna = 112

    <Description("Pripravená na naimportovanie")> PripravenaNaNaimportovanie = 200
    <Description("Neoprávnená")> Neopravnena = 201
    <Description("Nebude sa importovať")> NebudeSaImportovat = 202
    <Description("Importovanie zlyhalo")> ImportovanieZlyhalo = 203
    <Description("Naimportovaná do faktúr")> Naimportovana = 204
    ' s15g002r: states of the other version's e-invoice dialog (002 eFakturaDialog)
    <System.ComponentModel.Browsable(False)> <Description("Stiahnutá")> Stiahnuta = 101
    <System.ComponentModel.Browsable(False)> <Description("Importovaná")> Importovane = 102
    <System.ComponentModel.Browsable(False)> <Description("Schválená")> Schvalene = 205
    <System.ComponentModel.Browsable(False)> <Description("Zaúčtovaná")> Zauctovane = 206
End Enum

Public Enum eFakturaStavDorucenia
    <Description("Nedefinovaný")> Nedefinovany = 0

    ''' <summary>
    ''' Pre-send and in-progress states are below 200, send failures run from 200 to 270, and states
    ''' after handover to the provider run from 300 to 450. The gaps between values leave room to
    ''' insert states without renumbering.
    ''' </summary>
    <Description("Pripravená na odoslanie")> PripravenaNaOdoslanie = 100
    ' s15g002r: the other version's e-invoice dialog (002 eFakturaDialog) exports XML without sending
    <System.ComponentModel.Browsable(False)> <Description("Exportovaná")> Exportovana = 120
    <Description("Nebude sa odosielať")> NebudeSaOdosielat = 150
    <Description("Odosiela sa")> Odosielana = 175
    <Description("Chyba validácie pred odosielaním")> ChybaValidaciePredOdoslielanim = 200
    <Description("Chyba pri odoslaní")> ChybaOdoslania = 250
    <Description("Definitívne odmietnutá ePoštárom")> DefinitivneOdmietnuta = 260
    <Description("Výsledok odoslania nie je známy")> VysledokOdoslaniaNeznamy = 270

    <Description("Odoslaná a prijatá poštárom")> OdoslanaAPrijataPostarom = 300
    <Description("Údajne prijatá poštárom obchodného partnera")> <DescriptionEN("Reportedly received by the business partner's provider")> OdovzdanaObchodnemuPartnerovi = 350
    <Description("Údajne prijatá obchodným partnerom")> <DescriptionEN("Reportedly received by the business partner")> PrijataObchodnymPartnerom = 400
    <Description("Poštár oznámil chybu doručovania")> <DescriptionEN("Delivery failure reported by provider")> ChybaDorucovania = 450
End Enum

Public Enum eFakturacneObdobie
    <Description("Mesačne")> <DescriptionEN("Monthly")> Mesacne = 0
    <Description("Kvartálne")> <DescriptionEN("Quarterly")> Kvartalne = 1
    <Description("Ročne")> <DescriptionEN("Yearly")> Rocne = 2
    ''' <summary>
    ''' Values do not grow with the period length: half-yearly is 3, after yearly at 2.
    ''' </summary>
    <Description("Polročne")> <DescriptionEN("Half-yearly")> Polrocne = 3
    <Description("18 mesiacov")> <DescriptionEN("18 months")> Mesiacov18 = 4
    <Description("24 mesiacov")> <DescriptionEN("24 months")> Mesiacov24 = 5
End Enum

Public Enum eEmailExp1
    <Description("Nedefinovaný")> Nedefinovany = 0
    <Description("Vyexpedovaný")> Vyexpedovany = 2
    <Description("E-mail o expedícii odoslaný")> ExpediaciaOdoslany = 3
    <Description("Fa vytvorená")> FaVytvorena = 4
    <Description("E-mail s FA odoslaný")> PDFFaOdoslany = 5
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <Description("Uhradená")> Uhradena = 6
    ' s16g002u: the state GridKontrolaVE sets when it releases a document (e-mail to be sent)
    <System.ComponentModel.Browsable(False), Description("Odoslať")> Odoslat = 7
End Enum

Public Enum eIsDocKarta
    Prednastavené = 0
    ''' <summary>
    ''' Implicit values are 1 to 5 in declaration order, so reordering the members changes them.
    ''' </summary>
    SellersItemIdentification
    CatalogueItemIdentification
    SecondarySellersItemIdentification
    TertiarySellersItemIdentification
    BuyersItemIdentification
    ' s18f: the other version's names 002's ImportIneXml_IsdocFD reads the organisation's setting by; hidden, each the same identifier
    <System.ComponentModel.Browsable(False)> KatalogoveCislo = CatalogueItemIdentification
    <System.ComponentModel.Browsable(False)> Dodavatel = CatalogueItemIdentification
    <System.ComponentModel.Browsable(False)> Predajca = SellersItemIdentification
    <System.ComponentModel.Browsable(False)> Predajca2 = SecondarySellersItemIdentification
    <System.ComponentModel.Browsable(False)> Predajca3 = TertiarySellersItemIdentification
    <System.ComponentModel.Browsable(False)> Kupujuci = BuyersItemIdentification
    <System.ComponentModel.Browsable(False)> Ziadne = Prednastavené
End Enum

Public Enum eIsDocHladanie
    Prednastavené = 0
    ''' <summary>
    ''' Implicit values are 1 to 3 in declaration order.
    ''' </summary>
    KatalogoveCisloKartyPlusDodavatel
    KatalogoveCislo
    CisloKarty
    ' s18f: the other version's names 002's ImportIneXml_IsdocFD searches by; hidden, each the same search
    <System.ComponentModel.Browsable(False)> KatalogoveCisloPlusDodavatel = KatalogoveCisloKartyPlusDodavatel
    <System.ComponentModel.Browsable(False)> Dodavatel = KatalogoveCisloKartyPlusDodavatel
    <System.ComponentModel.Browsable(False)> Katalog = KatalogoveCislo
    <System.ComponentModel.Browsable(False)> KartaPrisloTakuDodavatela = CisloKarty
End Enum

Public Enum eHladinaDPH
    ''' <summary>
    ''' Numbered 0 to 3, unlike eDphTyp's 100 to 300, so the two cannot be converted by number.
    ''' </summary>
    Nulová = 0
    Znížená = 1
    Znížená2 = 2
    Základná = 3
End Enum

Public Enum eHistoriaCenyZdroj
    PE = 1
    VE = 2
    Katalóg = 3
    Karta = 4
    Cenník = 5
End Enum

Public Enum eDovodVyradeniaESW
    <Description("Neurčený")> Neurčený = 0
    <Description("Zrušená firma")> ZrusenaFirma = 1
    <Description("Nepoužívajú modul")> NepouzivajuModul = 2
    <Description("Zmenili SW")> ZmeniliSW = 3
    <Description("Neplatia UP")> NeplatiaUP = 4
    <Description("Externé účto")> ExterneUcto = 8
    <Description("Upgrade, prevod")> Upgrade = 9
End Enum

Public Enum eDruhPovoduNakupu
    <Description("Nákup")> Nakup = 0
    <Description("Neidentifikovaný počiatočný zostatok")> Pociatocny = 1
    <Description("Iný príjem")> InyPrijem = 2
    <Description("Nepokrytý počiatočný výdaj")> NepokrytyPociatocny = 3
End Enum

Public Enum eHBPredkontKreditDebet
    <Description("Všetky čiastky")> VšetkyČiastky = 0
    Kredit = 1
    Debet = 2
End Enum

Public Enum eDppoDruhPriznania
    Daňové_priznanie = 0
    Opravné_daňové_priznanie = 1
    Dodatočné_daňové_priznanie = 2
End Enum

Public Enum eFinstatKontrolaVysledok
    ''' <summary>
    ''' This value sits below Nedefinovany. An unset field reads as Nedefinovany (0), not as a
    ''' denied request.
    ''' </summary>
    <Description("Prístup zamietnutý")> PristupZamietnuty = -1
    <Description("Nedefinovaný")> Nedefinovany = 0
    <Description("OK")> OK = 1
    <Description("Neexistujúce IČO")> NeexistujuceICO = 2
    <Description("Chybné IČDPH")> ChybaICDPH = 3
    <Description("Chybný názov organizácie")> ChybaNazov = 4
    <Description("Mimo Slovenska")> MimoSR = 5
End Enum

Public Enum eDruhPlatidla
    <Description("Hotovosť")> Hotovost = 0
    <Description("Platobná karta")> PlatobnaKarta = 1
    <Description("Gastro lístok")> GastroListok = 2
    <Description("Poukážka")> Poukazka = 3
    <Description("Kupón")> Kupon = 4
    <Description("QR kód")> QrKod = 5
    ''' <summary>
    ''' Kept at 91, apart from the 0 to 5 tender types.
    ''' </summary>
    <Description("Centové vyrovnanie")> CentoveVyrovnanie = 91
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> _0_BezPlatidla = 99
    ' s17g002pd: the other version's tender 002's TlacakPokladnicnyDoklad tests beside cash (HOT)
    <System.ComponentModel.Browsable(False)> Sklad = 92
    ' s18c: the other version's bank-transfer tender 002's ShopUzavierkaDenna takes out of the data total before comparing with the printer
    <Description("Prevod")> <System.ComponentModel.Browsable(False)> Prevod = 93
    ' s18d: the other version's voucher-card tender 002's RpFiskalPro gives its own form of payment
    <System.ComponentModel.Browsable(False)> VoucherKarta = 94
End Enum

Public Enum eEshopStavProduktu
    <Description("Neexistuje")> Neexistuje = 0
    <Description("Nový")> Novy = 1
    <Description("Aktívny")> Aktivny = 2
    <Description("Pasívny")> Pasivny = 3
End Enum

Public Enum eEfakturaPovinnostAutoVyhodnotenie
    <Description("Odoslať")> Odoslat = 0
    <Description("Neodoslať")> Neodoslat = 1
    <Description("Nepodarilo sa určiť - radšej odoslať")> NieJeJasne_RadsejOdoslat = 2
End Enum

Public Enum eEfakturaPovinnostOdoslat
    <Description("Rozhodnúť automaticky")> RozhodnutAutomaticky = 0
    <Description("Neodoslať - odoslané inde")> Neodoslat_OdoslaneInde = 1
    <Description("Neodoslať - určené používateľom")> Neodoslat_UrcenePouzivatelom = 2
    <Description("Odoslať - určené používateľom")> Odoslat_UrcenePouzivatelom = 3
End Enum

Public Enum eDphVypocet
    Zdola = 0
    Zhora = 10
    Nepočítať = 20
    <Description("Zachovanie cien")> ZachovanieCien = 30
    <Description("Zdola aj zhora")> ZdolaAjZhora = 40
    ' r5c: names TBGDocuxWatcher and VahyMettlerToledobPlus (014) use
    POLOZKA = 50
    DOKLAD_FENREVEL = 60
    PlatnaCena = 70
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <Browsable(False)> <Description("Z ceny, DPH nepočítať")> zCenyNepocitat = 80
    <Browsable(False)> <Description("Z ceny s DPH, DPH nepočítať")> zCenyDphNepocitat = 90
    ' s13g021c: the Obrirex web order import (021 ImportXMLWebObjObrirex) names it for its orders
    <Browsable(False)> <Description("Prepočet na cenu vrátane poukazov")> VypocetJePrepocetNaCenuVratanePoukazy = 100
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <Browsable(False)> Evidencny = 170
    ' s15g002p: the other data version's VAT method 002's ImportIneXmlEcosunPE gives imported receipts
    <Browsable(False)> <Description("Koncová cena")> KoncovaCena = 110
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden
    <Browsable(False)> NadZakladnouZnizenouSadzbou = 180
End Enum

Public Enum eDmvZmenaSadzbyPreKategoriu
    <Description("Žiadna")> Žiadna = -1
    ''' <summary>
    ''' Zakladna_sadzba is 0, so an unset field means the basic rate, not Žiadna (-1). Reductions
    ''' take 1 to 9 and increases take 10 and 11.
    ''' </summary>
    <Description("Základná sadzba")> Zakladna_sadzba = 0
    <Description("Zníženie 25%")> L_M_zníženie25 = 1
    <Description("Zníženie 20%")> L_M_zníženie20 = 2
    <Description("Zníženie 15%")> L_M_zníženie15 = 3
    <Description("Zníženie 50%")> M_N_zníženie50 = 4
    <Description("Zníženie 40%")> M_N_zníženie40 = 5
    <Description("Zníženie 30%")> M_N_zníženie30 = 6
    ''' <summary>
    ''' Same description as L_M_zníženie20 (2), so only the member value tells the two apart.
    ''' </summary>
    <Description("Zníženie 20%")> M_N_zníženie20 = 7
    <Description("Zníženie 10%")> M_N_zníženie10 = 8
    <Description("Zníženie 60%")> O4_zníženie60 = 9
    <Description("Zvýšenie 10%")> L_M_zvýšenie10 = 10
    <Description("Zvýšenie 20%")> L_M_zvýšenie20 = 11
    ' s17g012k: 012 ExportToXmlDmv's 2025 layout (r14zvysenieSadzby 30/40/50) names these increases on this enum; values as in eDmvZmenaSadzbyPreKategoriu25
    <Browsable(False)> <Description("Zvýšenie 30%")> SenkePlus30 = 12
    <Browsable(False)> <Description("Zvýšenie 40%")> SenkePlus40 = 13
    <Browsable(False)> <Description("Zvýšenie 50%")> SenkePlus50 = 14
End Enum

Public Enum eDmvZmenaSadzbyPreKategoriu25
    <Description("Základná sadzba")> Zakladna_sadzba = 0
    ''' <summary>
    ''' 10 and 11 match the same-named members of eDmvZmenaSadzbyPreKategoriu. 12 to 14 exist only
    ''' here, and 0 is the only other value the two enums share.
    ''' </summary>
    <Description("Zvýšenie 10%")> L_M_zvýšenie10 = 10
    <Description("Zvýšenie 20%")> L_M_zvýšenie20 = 11
    <Description("Zvýšenie 30%")> L_M_zvýšenie30 = 12
    <Description("Zvýšenie 40%")> L_M_zvýšenie40 = 13
    <Description("Zvýšenie 50%")> L_M_zvýšenie50 = 14
End Enum

Public Enum eDnsCastVykazu
    DanovaPovinnost = 1
    VratenieDane = 2
End Enum

Public Enum eDnsDruhPriznania
    Neurcene = 0
    ''' <summary>
    ''' The regular return is 1 here, with 0 left undetermined. eDppoDruhPriznania,
    ''' eDpfoDruhPriznania and eDphVykazStav use 0 for the regular one, so these enums cannot be
    ''' converted by number.
    ''' </summary>
    Riadne = 1
    Opravne = 2
    Dodatocne = 3
End Enum

Public Enum eDnsPostavenieOsoby
    Neurcene = 0
    Platitel = 1
    Exporter = 2
    OsobaPodlaPar11 = 3
    TuzemskaOsoba = 4
End Enum

Public Enum eDochadzkaDruh
    <Description("Príchod")> Príchod = 0
    <Description("Odchod")> Odchod = 1
End Enum

Public Enum eDochadzkaTyp
    <Description("Príchod/Odchod")> PrichodOdchod = 0
    <Description("Mimo pracovisko (započítava sa do fondu PČ)")> MimoPracovisko = 1
    <Description("Prerušenie (započítava sa do fondu PČ)")> Prerušenie = 2
    <Description("Vylúčené (nezapočítava sa do fondu PČ)")> Vylúčené = 9
End Enum

Public Enum eDpdProduct
    <DescriptionEN("None")> Nič = 0
    <Description("DPD Classic")> <DescriptionEN("DPD Classic")> DPD_Classic = 1
    <Description("DPD Guarantee")> <DescriptionEN("DPD Guarantee")> DPD_Guarantee = 2
    <Description("DPD Home")> <DescriptionEN("DPD Home")> DPD_Home = 9
    <Description("Parcelshop Delivery")> <DescriptionEN("Parcelshop Delivery")> Parcelshop_Delivery = 17
    ' s15g002p: the other data version's products 002's GenerovanieDPD sends (b2c / b2b recipients)
    <Browsable(False)> Next_Day = 100
    <Browsable(False)> Parelcel_Shop = 101
End Enum

Public Enum eDpdSluzba
    <Description("DPD")> <DescriptionEN("DPD")> DPD = 0
    <Description("DPD Shipper")> <DescriptionEN("DPD Shipper")> DPDShipper = 1
    ' s15g002p: the other data version's carrier 002's GenerovanieDPD cuts recipient names to 35 characters for
    <Browsable(False)> BSservis = 2
End Enum

Public Enum eDpdStavDoruceniaBalika
    <Description("Consolidation")> Consolidation = 1
    <Description("Inbound")> Inbound = 2
    <Description("OutForDelivery")> OutForDelivery = 3
    <Description("DriversReturn")> DriversReturn = 4
    <Description("PickUp")> PickUp = 5
    <Description("SystemReturn")> SystemReturn = 6
    <Description("Warehouse")> Warehouse = 8
    <Description("InboundException")> InboundException = 9
    <Description("HubScan")> HubScan = 10
    <Description("CustomsClearanceProcess")> CustomsClearanceProcess = 12
    <Description("Delivered")> Delivered = 13
    <Description("DeliveryAttemptNotSuccessful")> DeliveryAttemptNotSuccessful = 14
    <Description("DriversPickUp")> DriversPickUp = 15
    <Description("ExportImportCleared")> ExportImportCleared = 17
    <Description("AdditionalInformation")> AdditionalInformation = 18
    <Description("Loading")> Loading = 20
    <Description("DeliveredToPickupPoint")> DeliveredToPickupPoint = 23
    <Description("Neznámy")> Neznamy = 0
End Enum

Public Enum eDpfoDruhPriznania
    Daňové_priznanie = 0
    Opravné_daňové_priznanie = 1
    Dodatočné_daňové_priznanie = 2
End Enum

Public Enum eDpfoSposobPlatby
    Nič = 0
    Poštovou_poukážkou = 1
    Na_účet = 2
    Na_účet_v_zahranici = 3
End Enum

Public Enum eDphCast
    Základ = 1
    DPH = 2
End Enum

Public Enum eDphPV
    <Description("Daň na vstupe")> Daň_na_vstupe = 100
    <Description("Daň na výstupe")> Daň_na_výstupe = 200
    ' Names another version of the program uses (014 r5f callers).
    Prijem = 201
    Vydaj = 202
    FakturovanaPrijem = Prijem ' g012: 012 EditPokladna's supply lookups (the JU agenda form names Prijem/Vydaj)
    FakturovanaVydaj = Vydaj
    Neurcene = 203
    Ziadne = 204
End Enum

Public Enum eDphPlatca
    Mesačný = 0
    Kvartálny = 1
End Enum

Public Enum eDphPlatitelDane
    <Description("Platiteľ dane z pridanej hodnoty")> Platitel_dane = 0
    <Description("Iná osoba registrovaná pre daň z pridanej hodnoty")> Ina_osoba = 1
    <Description("Osoba povinná podať daňové priznanie podľa §78 ods.3,4 a 9 zákona")> Osoba_povinna = 2
    <Description("Zdaniteľná osoba podľa §3 ods.5 zákona uplatňujúca odpočítanie dane")> Zdanitelna_osoba = 3
    <Description("Daňový zástupca pri dovoze tovaru podľa §69a zákona")> Danovy_zastupca = 4
    <Description("Daňový zástupca pri dovoze tovaru podľa §69aa zákona")> Danovy_zastupca69aa = 5
    ' g012: 012 ExportToXmlDPH_DP's names of the same kinds (the return's header: platitel, registrovana, inaPovinna,
    ' zdanitelna, zastupca, zastupca ustanoveny)
    <Description("Platiteľ dane z pridanej hodnoty")> Platitel79sub1 = Platitel_dane
    <Description("Iná osoba registrovaná pre daň z pridanej hodnoty")> Registrovana78 = Ina_osoba
    <Description("Osoba povinná podať daňové priznanie podľa §78 ods.3,4 a 9 zákona")> InaPovinna78 = Osoba_povinna
    <Description("Zdaniteľná osoba podľa §3 ods.5 zákona uplatňujúca odpočítanie dane")> Zdanitelna = Zdanitelna_osoba
    <Description("Daňový zástupca pri dovoze tovaru podľa §69a zákona")> ZastupcaNeeZdanitelna = Danovy_zastupca
    <Description("Daňový zástupca pri dovoze tovaru podľa §69aa zákona")> ZastupcaUstanoveny = Danovy_zastupca69aa
    ' g012: 012 EditDphVykaz's radio items (another version's choices, by position 0..4 of the same field)
    <Description("Platiteľ dane z pridanej hodnoty")> obePrehlady = Platitel_dane
    <Description("Iná osoba registrovaná pre daň z pridanej hodnoty")> vytvoritDP = Ina_osoba
    <Description("Osoba povinná podať daňové priznanie podľa §78 ods.3,4 a 9 zákona")> vytvoritKV = Osoba_povinna
    <Description("Zdaniteľná osoba podľa §3 ods.5 zákona uplatňujúca odpočítanie dane")> vytvoritKVS = Zdanitelna_osoba
    <Description("Daňový zástupca pri dovoze tovaru podľa §69a zákona")> vyhlasenie = Danovy_zastupca
End Enum

Public Enum eDphRok
    ''' <summary>
    ''' The order is not chronological: the next year is 1 and the previous year is 2, so comparing
    ''' values does not order years.
    ''' </summary>
    Aktuálny = 0
    Nasledujuci = 1
    Minuly = 2
End Enum

Public Enum eDphUroven
    <Description("1")> Prvá = 1
    <Description("2")> Druhá = 2
End Enum

Public Enum eDphVykazStav
    Riadne = 0
    Opravné = 1
    Dodatočné = 2
    ' g012: 012 EditDphVykaz's radio items by position (the third, Dodatočné, is named alike)
    Nacitany = Riadne
    Ulozeny = Opravné
End Enum

Public Enum eDphVypocetOP
    <Description("Podľa typu dokladu")> <DescriptionEN("By document type")> Podľa_typu_dokladu = 0
    ''' <summary>
    ''' Zdola is 5 here but 0 in eDphVypocet, and 0 here means Podľa_typu_dokladu. Only Zhora (10)
    ''' and ZdolaAjZhora (40) keep their meaning in a numeric conversion between the two enums.
    ''' </summary>
    <DescriptionEN("From bellow")> Zdola = 5
    <DescriptionEN("From above")> Zhora = 10
    <Description("Zdola aj zhora")> <DescriptionEN("From bellow and above")> ZdolaAjZhora = 40
End Enum

Public Enum eDppoSposobPlatby
    Nič = 0
    Poštovou_poukážkou = 1
    Na_účet = 2
End Enum

Public Enum eDruhPrehladu
    Riadny = 0
    Opravný = 1
    <System.ComponentModel.Browsable(False)> PrehladUplnyRozpis = 3 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> OpravnyRozpis = 4
    <System.ComponentModel.Browsable(False)> dpKumulativny = 5
    <System.ComponentModel.Browsable(False)> DU_I1b2018 = 6
End Enum

Public Enum eDruhPrilohy
    Nedefinova = 0
    VykazPrace = 1
    DodaciList = 2
End Enum

Public Enum eDruhVykazu
    <Description("Účtovná závierka")> UctZav = 0
    <Description("Cash flow")> CashFlow = 1
    <Description("Vlastný výkaz")> Vlastny = 9
    ' s14 g012g: 012 EditUctZavDefiniciaRiadok's lease-statement kinds of another version; no definition here has them
    <Browsable(False)> NajomZmluvaNormal = 901
    <Browsable(False)> NajomZmluvaFinZmena = 902
    <Browsable(False)> NajomZmluvaZavS = 903
End Enum

Public Enum eMELVAVELTypLicApp
    ECAV = 0
    KC = 1
End Enum

Public Enum eEswKvartal
    <Description("1")> Q1 = 1
    <Description("2")> Q2 = 2
    <Description("3")> Q3 = 3
End Enum
