Imports ObneDor.Fw.Data

''' <summary>
''' Members are not listed in value order: DL_EN is 5 and FA_ZM is 6. All of 0 to 11 are therefore
''' taken, and a new member needs 12 or more.
''' </summary>
Public Enum eTypParamFADL
    FA = 0
    DL = 1
    FA_EN = 2
    FA_DE = 3
    FA_HU = 4
    FA_ZM = 6
    FA_RO = 7
    FA_CZ = 8
    DL_EN = 5
    DL_CZ = 9
    DL_DE = 10
    DL_HU = 11
    ' s17g002pd: the other version's print-parameter kinds 002's rptFVDL picks by print id (no stored rows of these kinds here)
    <System.ComponentModel.Browsable(False)> FVS = 12
    <System.ComponentModel.Browsable(False)> FV = 13
    <System.ComponentModel.Browsable(False)> LIST = 14
    <System.ComponentModel.Browsable(False)> DODACI = 15
    <System.ComponentModel.Browsable(False)> DODACIFAK = 16
    <System.ComponentModel.Browsable(False)> DODACIVSTFAK = 17
    <System.ComponentModel.Browsable(False)> FZAL = 18
    <System.ComponentModel.Browsable(False)> LSD = 19
    <System.ComponentModel.Browsable(False)> VYST_FAKT = 20
    <System.ComponentModel.Browsable(False)> UCTENKA = 21
    <System.ComponentModel.Browsable(False)> FAKTURAKZ = 22
    <System.ComponentModel.Browsable(False)> DANDOKLADKZ = 23
End Enum

Public Enum eTypParamOPF
    PF
    OBJ
    ' s17g002pd: the other version's kinds 002's rptOV (order/PV prints) and rptOD (private/business person) pick by print id
    <System.ComponentModel.Browsable(False)> eTypeOV = 2
    <System.ComponentModel.Browsable(False)> eTypePV = 3
    <System.ComponentModel.Browsable(False)> FO = 4
    <System.ComponentModel.Browsable(False)> PO = 5
End Enum

''' <summary>
''' VI takes 0 implicitly and PI is 1. The VI variants sit at 10 and 20, leaving 2 to 9 and 11 to 19
''' free.
''' </summary>
Public Enum eTypParamInternyDoklad
    VI
    VIZapozocky = 10
    VIVratenky = 20

    PI = 1

    ' s17g002pd: the other version's kinds 002's rptInternyDoklad picks by print id
    <System.ComponentModel.Browsable(False)> Intern = 2
    <System.ComponentModel.Browsable(False)> Objednavka = 3
    <System.ComponentModel.Browsable(False)> Navratka = 4
    <System.ComponentModel.Browsable(False)> PrevodzkovySoubor = 5
End Enum

Public Enum eTypPripomienky
    <System.ComponentModel.Description("Žiadna")>
    Ziadna = 0
    <System.ComponentModel.Description("Platnosť identifikačnej karty")>
    PlatnostIK = 1
    <System.ComponentModel.Description("Narodeniny")>
    Narodeniny = 2
End Enum

Public Enum eTypZJO
    Odplatne
    Bezodplatne
    ' s17g002pd: the other version's returnable packaging kind (002 TlacakFV: its own column index 2)
    <System.ComponentModel.Browsable(False)> eVratne = 2
End Enum

''' <summary>
''' Values are integers, so 1.5 stop bits is stored as 15 and shown as "1.5" only through its
''' Description. e1 and e2 keep their plain numbers.
''' </summary>
Public Enum eStopBits
    <System.ComponentModel.Description("1")>
    e1 = 1
    <System.ComponentModel.Description("1.5")>
    e1_5 = 15
    <System.ComponentModel.Description("2")>
    e2 = 2
End Enum


Public Enum eTypPolozkyVzajomnehoZapoctu
    Ziadny = 0
    FakturaVystavena = 1
    FakturaDosla = 2
End Enum

Public Enum eTypPolozkyJednostrannehoZapoctu
    <System.ComponentModel.Description("Žiadny")>
    Ziadny = 0
    <System.ComponentModel.Description("Faktúra")>
    Faktura = 1
    <System.ComponentModel.Description("Dobropis")>
    Dobropis = 2
    <System.ComponentModel.Description("Preuhradené")>
    Preuhradene = 3
    <System.ComponentModel.Description("Predfaktúra")>
    Predfaktura = 4
    <System.ComponentModel.Description("Predfaktúra2")>
    Predfaktura2 = 5
    ' s16g002t: the other version's kinds 002's offset windows (EditJednostrannyZapocet, uPanelGridJednostrannyZapocet) name
    <System.ComponentModel.Browsable(False)> ZalohovaFaktura = 6
    <System.ComponentModel.Browsable(False)> ZF = 7
    <System.ComponentModel.Browsable(False)> QD = 8
    <System.ComponentModel.Browsable(False)> RP = 9
    <System.ComponentModel.Browsable(False)> PredFaktura_KoncovyDoklad = 10
End Enum

''' <summary>
''' There are no explicit values: Ziadna is 0 through Daktela at 3, so inserting or reordering
''' members shifts every later number. _2N has a leading underscore because an identifier cannot
''' start with a digit.
''' </summary>
Public Enum eTypUstredne
    <System.ComponentModel.Description("Žiadna")>
    <ObneDor.Fw.Data.DescriptionEn("None")>
    Ziadna
    <System.ComponentModel.Description("2N")>
    <ObneDor.Fw.Data.DescriptionEn("2N")>
    _2N
    <System.ComponentModel.Description("Yeastar")>
    <ObneDor.Fw.Data.DescriptionEn("Yeastar")>
    Yeastar
    <System.ComponentModel.Description("Daktela")>
    <ObneDor.Fw.Data.DescriptionEn("Daktela")>
    Daktela
    ' The XAPI exchange (028 Xapi): the CRM settings page (parCrmXapi) has its own group for it, the call alerter
    ' (XapiAlerter) connects to it.
    <System.ComponentModel.Description("XAPI")>
    <ObneDor.Fw.Data.DescriptionEn("XAPI")>
    Xapi
End Enum

Public Enum eTypOdberatela
    <System.ComponentModel.Description("Organizácia")>
    Organizacia = 0
    <System.ComponentModel.Description("Skupina odberateľov")>
    SkupinaOdberatelov = 1
End Enum

''' <summary>
''' Each value is built from the name: first digit 1 for an H suffix, 2 for P and 3 for S, then the
''' bank digits, then a two-digit sequence. For example, B7500_02P = 2 7500 02 = 2750002. The
''' trailing pair does not always match the name (B8130_01S ends in 02), so look a value up rather
''' than rebuilding it. The largest value, 351250000, still fits the default Integer underlying
''' type.
''' </summary>
Public Enum eTypyHomeBank
    B8130_01S = 3813002 'KB pracovný účet CZ + kurzovné EUR
    B8130_01P = 2813001 'KB pracovný účet CZ + kurzovné EUR

    B8050_01S = 3805002 ' KB Prevodný EUR, Fio
    B8050_01P = 2805001 ' KB Prevodný EUR, Fio

    B7500_01H = 1750001 ' KB Pas. Prev.
    B7500_02H = 1750002 ' KB Pas. Prev.
    B7500_01P = 2750001 ' KB Pasívny SKK
    B7500_02P = 2750002 ' KB Pasívny SKK
    B7500_01S = 3750001 ' KB Pasívny SKK

    B8330_01S = 3833001 'Fio banka, a.s., Fio, a.s. - FX účet EUR
    B8330_01P = 2833001 'Fio banka, a.s., Fio, a.s. - FX účet EUR
    B8330_02P = 2833002 'Fio banka, a.s., Fio, a.s. - FX účet EUR

    B7300_01S = 3730001 'ČSOB, prevádzkový účet krajinský. Slovenská republika, (EUR)
    B7300_01P = 2730001 'ČSOB, prevádzkový účet krajinský. Slovenská republika, (EUR)

    B8320_01S = 3832001 'Fio banka, Fio ú. EUR
    B8320_01P = 2832001 'Fio banka, Fio ú. EUR
    B8100_01S = 3810001 'Tatra Banka, a.s., Hlavný účet EUR
    B8100_01P = 2810001 'Tatra Banka, a.s., Hlavný účet EUR

    B8370_01S = 3837001 'Fio banka, a.s., Fio FRMK k.ú.
    B8370_01P = 2837001 'Fio banka, a.s., Fio FRMK k.ú.

    B5200_01H = 1520001 ' Banka KBC, a  Hotovostna
    B5200_02H = 1520002 ' Banka KBC, v. Hotovostna
    B5200_01S = 3520001 ' Banka KBC, a.s. "Krajinský účet"
    B5200_01P = 2520001 ' Banka KBC, a.s. "Krajinský účet"
    B5200_02P = 2520002 ' Banka KBC, a.s. "Krajinský účet"

    B6500_01S = 3650001 ' Motoinvest, a.s. Hlavný účet
    B6500_01P = 2650001 ' Motoinvest, a.s. Hlavný účet

    B5600_01H = 1560001 ' Vúb, a.s., hotovosť
    B5600_02H = 1560002 ' Vúb, a.s., hotovosť
    B5600_01S = 3560001 ' Vúb, a.s., Krajinský účet
    B5600_01P = 2560001 ' Vúb, a.s., Krajinský účet
    B5600_02P = 2560001 ' Vúb, a.s., Krajinský účet

    B0900_01H = 1090001
    B0900_02H = 1090002
    B0900_01S = 3090001 'tatra Banka
    B0900_01P = 2090001 'tatra Banka
    B0900_02P = 2090002 'tatra Banka
    B3000_01S = 3300002 ''KB expres stanovený účet
    B3000_01P = 2300001 ''KB expres stanovený účet

    B1100_01H = 1110001 'SLSP hotovosť
    B1100_02H = 1110002 'SLSP hotovosť
    B1100_01P = 2110001 'SLSP krajinský účet
    B1100_02P = 2110002 'SLSP krajinský účet
    B1100_01S = 3110001 'SLSP krajinský účet
    B1111_01S = 3111101 'SLSP krajinský účet

    B1111_01P = 2111101 'SLSP krajinský účet
    B1111_02P = 2111102 'SLSP krajinský účet

    B3100_01S = 3310001 'Poštová Banka, a.s. - VÚPP
    B3100_01P = 2310001 'Poštová Banka, a.s. - VÚPP
    B0200_01H = 1020001 ' PB-hotovost
    B0200_02H = 1020002 ' PB-hotovost
    B0200_01P = 2020001 ' PB-hotovost
    B0200_02P = 2020002 ' PB-hotovost
    B0200_01S = 3020001 ' PB-hotovost

    B5500_01S = 3550001 'Raiffeisen banka, a.s., UniKa+    
    B5500_01P = 2550001 'Raiffeisen banka, a.s., UniKa+

    B7910_01S = 3791001 'Fio banka, a.s., Fio ú. SK user's strategy FX
    B7910_01P = 2791001 'Fio banka, a.s., Fio ú. SK user's strategy FX

    B1090_01S = 3109001 'Prima banka Slovensko, a.s. - Business plus
    B1090_01P = 2109001 'Prima banka Slovensko, a.s. - Business plus

    B60000_01S = 36000001 'test
    B60000_01P = 26000001 'test
    B6678_01S = 3667802 'UniCredit Bank Czech Republic and Slovakia, a.s
    B6678_01P = 2667801 'UniCredit Bank Czech Republic and Slovakia, a.s
    B7814_01S = 3781402 'Sberbank Slovensko, a.s. - prevádzkový účet (PU) EUR
    B7814_01P = 2781401 'Sberbank Slovensko, a.s. - prevádzkový účet (PU) EUR

    B51250000S = 351250000 'SLSP Harmony
    B51250000P = 251250000 'SLSP Harmony

    B30750000S = 330750000 'Mobil Banka
    B30750000P = 230750000 'Mobil Banka
    ' Added for 014 (SpracovanieSuboruVyrobHB writes these two kinds' files in UTF-8); values above the others.
    PSD_TATRA = 351250001
    ESO_ESETE = 351250002
End Enum

''' <summary>
''' No member is 0, so a field of this type left at its default matches no named layout.
''' </summary>
Public Enum eTypyDphVykaz
    DPHVyk2012 = 1
    DPHVyk2021 = 2
    DPHVyk2025 = 3      ' s Ov8
    ' g012: 012 ExportToXmlDPH_DP's names of the return's layouts (by the year their form starts)
    RDP_2014 = DPHVyk2012
    RDP_2022 = DPHVyk2021
    RDP_2025 = DPHVyk2025
End Enum


''' <summary>
''' Doklad takes 0 implicitly, and the collective kinds sit at 10 and 20. eTypZbernaPolozka uses the
''' same layout.
''' </summary>
Public Enum eTypZbernyDoklad
    Doklad
    <System.ComponentModel.Description("Zberný DL")>
    ZbernyDL = 10
    <System.ComponentModel.Description("Zberná FA")>
    ZbernaFA = 20
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> VF = 30
    <System.ComponentModel.Browsable(False)> Vydajka = 31
    <System.ComponentModel.Browsable(False)> PrijemkovaZberna = 32
    ' s13g021c: a delivery note collected, with others, into one collective invoice (021 GenerovanieZbernychFaktur)
    <System.ComponentModel.Browsable(False)> ViacDoklJedenaZbernaFa = 33
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> ZberHF = 70
    <System.ComponentModel.Browsable(False)> ZberVoVŠeobecný = 71
    <System.ComponentModel.Browsable(False)> Pevny = 72
    <System.ComponentModel.Browsable(False)> VP = 73
    ' s17 g002pc: the other version's EET summary document 002 TlacakDL's delivery-note filter names (no such documents here)
    <System.ComponentModel.Browsable(False)> EET_HD = 74
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden
    <System.ComponentModel.Browsable(False)> PokladnicnyDoklad = 80
    ' s17g002pd: the other version's packaging collective document (002 TlacakFV prints its returnable packaging)
    <System.ComponentModel.Browsable(False)> eObal = 75
End Enum

Public Enum eTypZbernaPolozka
    Polozka
    SumarnaPolozka = 10
    ZbernaPolozka = 20
    ' s13g021c: collective-invoice lines of 021 GenerovanieZbernychFaktur: a note taken over from a non-stock line, a plain line from a taken-over stock card
    <System.ComponentModel.Browsable(False)> PrevzataPoznamkaZNeskladovejPolozky = 30
    <System.ComponentModel.Browsable(False)> ObycajnaZPrevzatejSkladovejKarty = 40
    ' s17g002pd: the other version's virtual collective line (002 TlacakBRILETOR leaves it out of the movements it reports)
    <System.ComponentModel.Browsable(False)> Virtualna = 50
End Enum

Public Enum eSuhrnnyVykazStav
    Riadne = 0
    Opravné = 1
    Dodatočné = 2
    ' g012: 012 EditSuhrnnyVykaz's names (a new statement is the regular one; the one "on input" the remaining state)
    NovyVykaz = Riadne
    DodatocnyVykaz = Dodatočné
    VykazNaVstupe = Opravné
End Enum

''' <summary>
''' Only 1 and 2 equal the quoted code in their Description. Tovary has a blank code there and takes
''' -1, so 0 has no member.
''' </summary>
Public Enum eSuhrnnyVykazKod
    <System.ComponentModel.Description("' ' Tovary")>
    Tovary = -1
    <System.ComponentModel.Description("'1' TrojstrannýObchod")>
    TrojstrannýObchod = 1
    <System.ComponentModel.Description("'2' Služby")>
    Služby = 2
End Enum

Public Enum eSuhrnnyPlatca
    Mesačný = 0
    Kvartálny = 1
End Enum

Public Enum eUdalost
    <ObneDor.Fw.Data.DescriptionEn("Unknown")>
    Neznáma = 0
    <ObneDor.Fw.Data.DescriptionEn("Call")>
    Hovor = 1
    <ObneDor.Fw.Data.DescriptionEn("Ringing")>
    Zvonenie = 2
    <ObneDor.Fw.Data.DescriptionEn("Dialling")>
    Vytáčanie = 3
End Enum

Public Enum eTypPostyVyber
    <System.ComponentModel.Description("Prijatá")>
    <ObneDor.Fw.Data.DescriptionEn("Received")>
    Prijatá = 0
    <System.ComponentModel.Description("Odoslaná")>
    <ObneDor.Fw.Data.DescriptionEn("Sent")>
    Odoslaná = 1
    <System.ComponentModel.Description("Celá")>
    <ObneDor.Fw.Data.DescriptionEn("All")>
    Celá = 2
End Enum

Public Enum eTypPosty
    <System.ComponentModel.Description("Prijatá")>
    <ObneDor.Fw.Data.DescriptionEn("Received")>
    Prijatá = 0
    <System.ComponentModel.Description("Odoslaná")>
    <ObneDor.Fw.Data.DescriptionEn("Sent")>
    Odoslaná = 1
End Enum

Public Enum eTypDealZakaz
    Partner = 0
    <ObneDor.Fw.Data.DescriptionEn("Customer")>
    Zákazník = 1
    ' r5e: the suppliers tab of upanelDealer (the organisation is the partner's customer)
    <ObneDor.Fw.Data.DescriptionEn("Suppliers")>
    Dodavatelia = 2
End Enum

Public Enum eTypFilterDatum
    Všetky = 0
    Aktuálny_deň = 1
    Aktuálny_týždeň = 2
    Aktuálny_mesiac = 3
End Enum

Public Enum eUctZavStav
    Riadna = 0
    Mimoriadna = 1
    Priebežná = 2
End Enum

Public Enum eUZFOdruh
    <System.ComponentModel.Description("Druh účtovnej závierky")>
    UZ_riadna = 0
    UZ_mimoriadna = 1
    UZ_priebežná = 2
    ' g012f: 012 EditUctZavVykazJU's kinds of filing (original, corrective, supplementary), in its two versions' names
    pôvodná = 10
    opravná = 11
    dodatočná = 12
    PUuz01 = pôvodná
    PUuz02 = opravná
    PUuz03 = dodatočná
End Enum

Public Enum eUctZavTypDefinicie
    UctZavierka2014 = 1
    UctZavierka2014m = 2
    UctZavierkaVFPp = 3
    UctZavierkaVFPm = 4
    UctZavierka2021CashFlow = 5
    UctZavierka2021NUJ = 6
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    vln = 7
    VLN2 = 8
End Enum

''' <summary>
''' Implicit values 0 to 4 put Súvaha at 1 and Výsledovka at 2, one above their numbers in
''' eUctZavVykaz. Only Vlastný (3) and CashFlow (4) agree in both enums, so a plain cast between the
''' two keeps the meaning for just those two.
''' </summary>
Public Enum eUctZavTyp
    <System.ComponentModel.Description("Účtovná závierka")>
    ÚčtovnáZávierka
    Súvaha
    Výsledovka
    Vlastný
    CashFlow
End Enum

''' <summary>
''' Súvaha is 0 and Výsledovka is 1, and 2 has no member. Vlastný and CashFlow share their numbers
''' with eUctZavTyp.
''' </summary>
Public Enum eUctZavVykaz
    Súvaha
    Výsledovka
    Vlastný = 3
    CashFlow = 4
    ' s14 g012g: 012 EditUctZavDefiniciaRiadok's lease-statement kinds of another version; no definition here has them
    <System.ComponentModel.Browsable(False)> ZmenyFinancnehoUctuNajomZavazok = 901
    <System.ComponentModel.Browsable(False)> N = 902
End Enum

Public Enum eUctZavStrana
    Rozdiel = 0
    MD = 1
    DL = 2
End Enum

''' <summary>
''' Aktívny and Pasívny follow 0 as 1 and 2. Nákladový restarts at 5, so Výnosový, Podsúvahový and
''' Začiatočný are 6, 7 and 8, and 3 and 4 are unused. Each Description holds the one- or two-letter
''' type code.
''' </summary>
Public Enum eTypUctu
    <System.ComponentModel.Description(" ")>
    Nedefinovaný = 0
    <System.ComponentModel.Description("A")>
    Aktívny
    <System.ComponentModel.Description("P")>
    Pasívny
    <System.ComponentModel.Description("N")>
    Nákladový = 5
    <System.ComponentModel.Description("V")>
    Výnosový
    <System.ComponentModel.Description("pS")>
    Podsúvahový
    <System.ComponentModel.Description("Z")>
    Začiatočný
    ' r5e: the debit-side and credit-side accounts ZapisSaldoHelper tests
    <System.ComponentModel.Description("MD")>
    ucetMa = 9
    <System.ComponentModel.Description("D")>
    ucetDal = 10
End Enum

Public Enum eUctZavNapocet
    Zostatok = 0 'malá jendotka
    Obraty = 1
    <System.ComponentModel.Description("Má dať")>
    MaDat = 2
    Dal = 3
    <System.ComponentModel.Description("Počiatočný stav k obdobiu")>
    PociatocnyStav = 4
End Enum


Public Enum eTypKontroly
    Ziadna = 0
    ICDPH = 1
    ICO = 2
End Enum

''' <summary>
''' The sign gives the side and the size gives the source. Pohľadávky is 1 and Záväzky -1, and their
''' advance-invoice forms are 2 and -2, so negating a value swaps receivable and liability.
''' </summary>
Public Enum eTypNorritec
    <System.ComponentModel.Description("Žiadne")>
    Žiadne = 0
    <System.ComponentModel.Description("Pohľadávky")>
    Pohľadávky = 1
    <System.ComponentModel.Description("Záväzky")>
    Záväzky = -1
    <System.ComponentModel.Description("Pohľadávky z predfaktúr")>
    PredfaktúryPohľadávky = 2
    <System.ComponentModel.Description("Záväzky z predfaktúr")>
    PredfaktúryZáväzky = -2
    ' r5c: uPanelGridSaldoPol (014) names
    Zalohy = 3
    ' Added for 014 (EditSaldoManual: the item type that follows from the agenda); the sign gives the side as above.
    <System.ComponentModel.Description("Dodávateľské")>
    Dodavatelka = -3
    <System.ComponentModel.Description("Vydaná vystavená")>
    VydanaVystavena = 4
    <System.ComponentModel.Description("Prijatá vystavená")>
    PrijataVystavena = -4
    ' r5e: members EditSaldoUhrada/ZapisSaldoHelper name; overpayments keep the sign convention.
    <System.ComponentModel.Description("Shop")>
    SHOP = 6
    <System.ComponentModel.Description("Preplatok pohľadávky")>
    PohladavkaPretok = 7
    <System.ComponentModel.Description("Preplatok záväzku")>
    ZavazokPretok = -7
    <System.ComponentModel.Description("Predpis")>
    Predpis = 5
    ' g012d: 012 TlacakPuSaldo's balance types (allowances)
    OpravnaPolozka = 8
End Enum

Public Enum eTypUctZavJednotka
    Malá
    Veľká
End Enum

''' <summary>
''' Implicit values give Aktíva 0, Pasíva 1, CashFlow 4, Náklady 5 and Výnosy 6. Values 2, 7 and 8
''' have no member, and KontrolneCislo sits below them at -1.
''' </summary>
Public Enum eUctZavZaradenie
    KontrolneCislo = -1
    Aktíva
    Pasíva
    Výsledovka = 3
    CashFlow
    Náklady
    Výnosy
    HV = 9
    Vlastný = 10
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Nezaradene = 11
    ' s14 g012g: 012 EditUctZavDefiniciaRiadok's lease-statement kinds of another version; no definition here has them
    <System.ComponentModel.Browsable(False)> NajomZavazkaStav = 901
    <System.ComponentModel.Browsable(False)> NajomZavazkaCinSposIna = 902
End Enum

Public Enum eUctZavStlpec
    Nič = 0
    Brutto = 1
    Korekcia = 2
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Netto = 3
End Enum

''' <summary>
''' Individuálna takes 3 implicitly, one above Premium. The same holds in every eTypLicencie enum,
''' and eTypLicencieBI writes the 3 out. The levels are in ascending numeric order.
''' </summary>
Public Enum eTypLicencieFENREVEL
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Set by 014's ZaciatokEcoSun.NastavLicenciePodlaAplikacii for a hosted firm (r5d).
    LightHosted = 10
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieMELVAVEL
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
End Enum

Public Enum eTypLicenciePU
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Set by 014's ZaciatokEcoSun.NastavLicenciePodlaAplikacii for a hosted firm (r5d).
    LightHosted = 10
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieVTZ
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieUTZ
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieCMMS
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicenciePam
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Set by 014's ZaciatokEcoSun.NastavLicenciePodlaAplikacii for a hosted firm; M and N read by parLicPAM (r5d).
    LightHosted = 10
    M = 11
    N = 12
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
    Predajna = 5
    Wifi = 6
End Enum

Public Enum eTypLicencieJU
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Set by 014's ZaciatokEcoSun.NastavLicenciePodlaAplikacii for a hosted firm (r5d).
    LightHosted = 10
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieEsw
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
End Enum


Public Enum eTypLicencieCRM
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicenciePRO
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieSHOP
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Set by 014's ZaciatokEcoSun.NastavLicenciePodlaAplikacii for a hosted firm (r5d).
    LightHosted = 10
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieESC
    Start = 0
    Standard = 1
    Premium = 2
    Individuálna
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum

Public Enum eTypLicencieBI
    <ObneDor.Fw.Data.DescriptionEn("Start")>
    Start = 0
    <ObneDor.Fw.Data.DescriptionEn("Standard")>
    Standard = 1
    <ObneDor.Fw.Data.DescriptionEn("Premium")>
    Premium = 2
    <ObneDor.Fw.Data.DescriptionEn("Individual")>
    Individuálna = 3
    ' Names another version of the program uses (014 r5f callers).
    Bez_Licencie = 4
End Enum


''' <summary>
''' Declaration order differs from value order: Projekt is 0 and Nič is -1. eTypPripaduStav uses the
''' same numbers for 0 to 5, but -1 is Všetky there, so a cast between the two turns Nič into
''' Všetky.
''' </summary>
Public Enum eTypPripadu
    <System.ComponentModel.Description("Nič")>
    <ObneDor.Fw.Data.DescriptionEn("None")>
    Nič = -1
    <System.ComponentModel.Description("Obchod")>
    <ObneDor.Fw.Data.DescriptionEn("Business")>
    Obchod = 1
    <System.ComponentModel.Description("Servis")>
    <ObneDor.Fw.Data.DescriptionEn("Service")>
    Servis = 2
    <System.ComponentModel.Description("Projekt")>
    <ObneDor.Fw.Data.DescriptionEn("Project")>
    Projekt = 0
    <System.ComponentModel.Description("Schvaľovanie")>
    <ObneDor.Fw.Data.DescriptionEn("Approving")>
    Schvaľovanie = 3
    <System.ComponentModel.Description("Zákazka")>
    <ObneDor.Fw.Data.DescriptionEn("Order")>
    Zákazka = 4
    <System.ComponentModel.Description("Reklamácia")>
    <ObneDor.Fw.Data.DescriptionEn("Complaint")>
    Reklamácia = 5
    ' Kinds the ZALDERA numbering of EditPripadBase names (CP_ offers, SER_ service trainings); not offered in pickers.
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Ponuka")> <ObneDor.Fw.Data.DescriptionEn("Offer")>
    Ponuka = 6
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Servis - školenie")> <ObneDor.Fw.Data.DescriptionEn("Service - training")>
    ServisSkoleni = 7
    ' Marketing campaigns (GridKampan lists the cases of this kind).
    <System.ComponentModel.Description("Kampaň")> <ObneDor.Fw.Data.DescriptionEn("Campaign")>
    Kampan = 20
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Interný")> <ObneDor.Fw.Data.DescriptionEn("Internal")>
    Interny = 40
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Klient")> <ObneDor.Fw.Data.DescriptionEn("Client")>
    Klient = 41
    ' r5c: kinds GridPrevadzka, EditPripadZakazka and TBGScanWatcher (014) name
    Prevadzka = 30
    Internyvykaz = 31
    Doklad = 32
    ' Kinds of other versions' cases that 014's windows name (r5d): CrmCentrumZaldera (employees' tasks), EditProjekt.4 (legal files,
    ' Garmedex meetings and business trips), EditUloha.5/.7, EditUlohaN.5; not offered in pickers.
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Zamestnanec")> <ObneDor.Fw.Data.DescriptionEn("Employee")>
    Zamestnanec = 50
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Spis")> <ObneDor.Fw.Data.DescriptionEn("File")>
    Spis = 51
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Rokovanie")> <ObneDor.Fw.Data.DescriptionEn("Meeting")>
    Rokovanie = 52
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Služobná cesta")> <ObneDor.Fw.Data.DescriptionEn("Business trip")>
    SluzobnaCesta = 53
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Likvidácia")> <ObneDor.Fw.Data.DescriptionEn("Claim settlement")>
    Likvidacia = 54
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Údržba")> <ObneDor.Fw.Data.DescriptionEn("Maintenance")>
    Udrzba = 55
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Vedľajšie náklady")> <ObneDor.Fw.Data.DescriptionEn("Incidental costs")>
    VedlajsieNaklady = 56
    ' Names another version of the program uses (014 r5f callers).
    Varianta = 8
    ' Added for 014 (GridPripad's project panel shows the case's activities); 9, as r5f adds Varianta = 8.
    <System.ComponentModel.Description("Aktivita")> <ObneDor.Fw.Data.DescriptionEn("Activity")>
    Aktivita = 9
    ' r5e: risk cases (EditPripadProjekt) and cases made from mailed tickets (TicketModule); not offered in pickers.
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Riziko")> <ObneDor.Fw.Data.DescriptionEn("Risk")>
    Risk = 60
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Tiket")> <ObneDor.Fw.Data.DescriptionEn("Ticket")>
    Ticket = 61
    ' s15g002o: the job kind 002's FormZapozicky (loans) lists; not offered in pickers.
    <System.ComponentModel.Browsable(False)> ZakazkaNaKomplet = 62
End Enum


Public Enum eTypPripaduStav
    <ObneDor.Fw.Data.DescriptionEn("Business")>
    Obchod = 1
    <ObneDor.Fw.Data.DescriptionEn("Service")>
    Servis = 2
    <ObneDor.Fw.Data.DescriptionEn("Project")>
    Projekt = 0
    <ObneDor.Fw.Data.DescriptionEn("Approving")>
    Schvaľovanie = 3
    <ObneDor.Fw.Data.DescriptionEn("Order")>
    Zákazka = 4
    <ObneDor.Fw.Data.DescriptionEn("Complaint")>
    Reklamácia = 5
    <ObneDor.Fw.Data.DescriptionEn("All")>
    Všetky = -1
End Enum

''' <summary>
''' Obchod 1 and Servis 2 match eTypPripadu, and the remaining member takes 0, as in eTypAkcie.
''' </summary>
Public Enum eTypSpisu
    <System.ComponentModel.Description("Obchod")>
    <ObneDor.Fw.Data.DescriptionEn("Business")>
    Obchod = 1
    <System.ComponentModel.Description("Servis")>
    <ObneDor.Fw.Data.DescriptionEn("Service")>
    Servis = 2
    <System.ComponentModel.Description("Spis")>
    <ObneDor.Fw.Data.DescriptionEn("Dossier")>
    Spis = 0
End Enum

Public Enum eStavPrace
    <ObneDor.Fw.Data.DescriptionEn("None")>
    Nič = 0
    <ObneDor.Fw.Data.DescriptionEn("Started")>
    Začatá = 1
    <ObneDor.Fw.Data.DescriptionEn("Completed")>
    Vykonaná = 2
End Enum

Public Enum eTypPristupuZodpovedny
    <ObneDor.Fw.Data.DescriptionEn("None")>
    Nič = 0
    <ObneDor.Fw.Data.DescriptionEn("Owner")>
    Vlastník = 1
    <ObneDor.Fw.Data.DescriptionEn("Responsible")>
    Zodpovedný = 2
    <ObneDor.Fw.Data.DescriptionEn("Other responsible person")>
    ĎalšíZodpovedný = 3
    ' Named by 014's EditUlohaN.6 (r5d): the case is hidden from the responsible person.
    <ObneDor.Fw.Data.DescriptionEn("Invisible")>
    Neviditelny = 20
    ' r5e: the final requester (EditPripadProjekt locks the controls for it)
    <ObneDor.Fw.Data.DescriptionEn("Final requester")>
    ZadavatelFinalny = 4
End Enum

Public Enum eSuvisiaceKartyDoklady
    <System.ComponentModel.Description("Všetky doklady")>
    <ObneDor.Fw.Data.DescriptionEn("All documents")>
    Vsetky = 0
    <System.ComponentModel.Description("Výdaj (VE, VI, OBJD)")>
    <ObneDor.Fw.Data.DescriptionEn("Picking (VE, VI, OBJD)")>
    Vydaj = 1
    <System.ComponentModel.Description("Výdaj externý (VE, OBJD)")>
    <ObneDor.Fw.Data.DescriptionEn("External picking (VE, OBJD)")>
    VydajExterny = 2
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> pouzivatNaPrijemneDoklady = 10
    <System.ComponentModel.Browsable(False)> pouzivatNaVydajneDoklady = 11
End Enum

Public Enum eTypReklamacie
    <ObneDor.Fw.Data.DescriptionEn("Customers")>
    Zákaznícka = 1
    <ObneDor.Fw.Data.DescriptionEn("Suppliers")>
    Dodávateľská = 2
End Enum

''' <summary>
''' Only 0 and 20 are used.
''' </summary>
Public Enum eTypCm
    <System.ComponentModel.Description("Zadávať domácu menu")>
    ZadavatTuzemskuMenu = 0
    <System.ComponentModel.Description("Zadávať cudziu menu")>
    ZadavatCuzdiuMenu = 20
End Enum

''' <summary>
''' Same sign convention as eTypNorritec: Príjem is 1, Výdaj -1, and Žiadna 0.
''' </summary>
Public Enum eTypPlatbySaldo
    Žiadna = 0
    Príjem = 1
    Výdaj = -1
End Enum

''' <summary>
''' The last three members take 3, 4 and 5 implicitly after Polozka.
''' </summary>
Public Enum eTypKontacie
    Hlavicka = 0
    DPH = 1
    Polozka = 2
    KorekciaDPH
    KratenieDPH
    KoeficientDPH
    ' r5e: manual rows of EditManualnaKontaciaFA
    Manualne = 6
End Enum

Public Enum eTypDZ
    Mail
    SMS
End Enum

Public Enum eTypPlatby
    <ObneDor.Fw.Data.DescriptionEn("Cash")>
    Hotovosť = 0
    <ObneDor.Fw.Data.DescriptionEn("Advance")>
    Záloha = 1
    <ObneDor.Fw.Data.DescriptionEn("Bank transfer")>
    Prevod = 2
End Enum

Public Enum eTypHbZapis
    Nic = 0
    Tlac = 1
    HomeBank = 2
End Enum

Public Enum eTypOdkialHbZapis
    Nic = 0
    Pam = 1
    Oasis = 2
    Ine = 3
    ' Added for 014 (GridPrikazNaUhradu: an order header made for a group of the statement).
    SkupinaVypis = 4
    <System.ComponentModel.Browsable(False)> IzTlac = 6 ' 003 TlacakPrevodnyPrikaz: another version's member, no counterpart here (s15 g003g)
End Enum

Public Enum eTypStavuProjektu
    <ObneDor.Fw.Data.DescriptionEn("Not started")>
    Nezahájený = 0
    <ObneDor.Fw.Data.DescriptionEn("In progress")>
    Prebieha = 1
    <ObneDor.Fw.Data.DescriptionEn("Postponed")>
    Odložený = 2
    <ObneDor.Fw.Data.DescriptionEn("Completed")>
    Dokončený = 3
End Enum

''' <summary>
''' Telefón starts at 1, so the implicit members run up to Ine at 8, and 0 has no member.
''' </summary>
Public Enum eTypCisla
    <ObneDor.Fw.Data.DescriptionEn("Phone")>
    Telefón = 1
    <ObneDor.Fw.Data.DescriptionEn("Mobile")>
    Mobil
    Fax
    <ObneDor.Fw.Data.DescriptionEn("Mail")>
    Mail
    Skype
    Messenger
    ICQ
    <ObneDor.Fw.Data.DescriptionEn("Other")>
    Ine
    <System.ComponentModel.Browsable(False)> Telefon = Telefón ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Email = Mail ' s18f: 002 ImportIneXml_ABRA / ImportIneXml_QUALENIA (other version's name)
End Enum

''' <summary>
''' Iné is 9, which leaves 4 to 8 and 0 without a member.
''' </summary>
Public Enum eTypHovoru
    <ObneDor.Fw.Data.DescriptionEn("Received")>
    Prijaté = 1
    <ObneDor.Fw.Data.DescriptionEn("Outgoing")>
    Volané = 2
    <ObneDor.Fw.Data.DescriptionEn("Missed")>
    Zmeškané = 3
    <ObneDor.Fw.Data.DescriptionEn("Other")>
    Iné = 9
End Enum

Public Enum eTypHlasenia
    <ObneDor.Fw.Data.DescriptionEn("Request")>
    Požiadavka = 0
    <ObneDor.Fw.Data.DescriptionEn("Failure")>
    Porucha = 1
    <ObneDor.Fw.Data.DescriptionEn("Breakdown")>
    Havária = 2
End Enum

Public Enum eTypUdrzby
    <ObneDor.Fw.Data.DescriptionEn("Planned")>
    Plánovaná = 0
    <ObneDor.Fw.Data.DescriptionEn("Unplanned")>
    Neplánovaná = 1
    <ObneDor.Fw.Data.DescriptionEn("Predictive")>
    Prediktívna = 2
    ' Names another version of the program uses (014 r5f callers).
    Poziadavka = 3
    Nepovolena = 4
End Enum

Public Enum eTypAkcie
    <ObneDor.Fw.Data.DescriptionEn("Business")>
    Obchod = 1
    <ObneDor.Fw.Data.DescriptionEn("Service")>
    Servis = 2
    <ObneDor.Fw.Data.DescriptionEn("Action")>
    Akcia = 0
End Enum

''' <summary>
''' States start at 1, so a default of 0 is not one of the listed states.
''' </summary>
Public Enum eStavSchvalovania
    <ObneDor.Fw.Data.DescriptionEn("Not entered")>
    Nezadané = 1
    <ObneDor.Fw.Data.DescriptionEn("In progress")>
    Prebieha = 2
    <ObneDor.Fw.Data.DescriptionEn("Approved")>
    Schválené = 3
    <ObneDor.Fw.Data.DescriptionEn("Rejected")>
    Odmietnuté = 4
    <System.ComponentModel.Description("Finálne schválené")>
    <ObneDor.Fw.Data.DescriptionEn("Finally approved")>
    Finálne_schválené = 5
    ' r5c: states TBGScanWatcher (014) gives new cases
    Prijate = 6
    Neodoslane = 7
End Enum

Public Enum eTlacDaumuNaTlacovke
    <ObneDor.Fw.Data.DescriptionEn("Current")>
    Aktuálny
    <ObneDor.Fw.Data.DescriptionEn("None")>
    Žiadny
    <ObneDor.Fw.Data.DescriptionEn("Custom")>
    Vlastný
End Enum

Public Enum eTypOdmeny
    <ObneDor.Fw.Data.DescriptionEn("Percentage-based")>
    Podielová = 0
    <ObneDor.Fw.Data.DescriptionEn("Flat-rate")>
    Paušálna = 1
    <ObneDor.Fw.Data.DescriptionEn("Combined")>
    Kombinovaná = 2
End Enum

''' <summary>
''' No member is 0, so the default value names no layout. Values rise by one per layout, and the
''' next free one is 7.
''' </summary>
Public Enum eTypKontrolnyVykaz
    KontrolnyVyk2014 = 1
    KontrolnyVyk2016 = 2
    KontrolnyVyk2016v3 = 3  ' zmena hlavicky
    KontrolnyVyk2023 = 4
    KontrolnyVyk2023v2 = 5  ' 26E
    KontrolnyVyk2023v3 = 6  ' s tabulkou DO
End Enum

Public Enum eTypCenyMJPV
    BezDPH = 0
    SDPH = 1
End Enum


Public Enum eTypVyslednehoDokladu
    InternyVydaj = 0
    InternyVydaj_Prebytok = 1
    InternyVydaj_Manko
End Enum

Public Enum eTypUkolovehoListka
    <System.ComponentModel.Description("Štandardný")>
    Standardny
    <System.ComponentModel.Description("Vypĺňaný skenovaním popri vyrábaní v reálnom čase")>
    SkenovanyPopriVyrabaniVRealnomCase
    ' s17g002pd: the other version's wage-slip kinds 002's print forms select (TlacakFenrevelZGriduPivotPrehlady productivity: VeIn; TlacakVyroba: shaping slips)
    <System.ComponentModel.Browsable(False)> VeIn = 10
    <System.ComponentModel.Browsable(False)> TvarovaciUkolovyListok = 11
    ' s18a: the other version's name of the plain slip (002 GridUkolovyListok lists these; the scanned ones, Typ 1, have their own grid)
    <System.ComponentModel.Browsable(False)> AkoProdukt = Standardny
End Enum

Public Enum eTypZlavy
    <System.ComponentModel.Description("Tovarová skupina")>
    TovarovaSkupina = 0
    <System.ComponentModel.Description("Katalóg")>
    Katalog = 1
    ' s18g: the other version's names 002's EditTovarOdberatelZlava tests (no kind chosen; the goods-group discount, whose group field it shows)
    <System.ComponentModel.Browsable(False)> UNDEFINED = -1
    <System.ComponentModel.Browsable(False)> ODBERATEL = TovarovaSkupina
End Enum
''' <summary>
''' Listing order is not value order, since 80 is listed second. The gaps leave free values, for
''' example 30 between ZvysenieCeny and Vyradenie.
''' </summary>
Public Enum eTypPohybuMajetok

    <System.ComponentModel.Description("Zaradenie majetku do odpisovania")>
    Zaradenie = 10
    <System.ComponentModel.Description("Zaradenie odpisovaneho majetku")>
    ZaradenieOdpisovanehoMajetku = 80
    <System.ComponentModel.Description("Zvýšenie obstarávacej ceny majetku")>
    ZvysenieCeny = 20
    <System.ComponentModel.Description("Vyradenie majetku z odpisovania")>
    Vyradenie = 40
    <System.ComponentModel.Description("Čiastočné vyradenie majetku z odpisovania")>
    CiastocneVyradenie = 50
    <System.ComponentModel.Description("Zníženie obstarávacej ceny majetku")>
    ZnizenieCeny = 90
    <System.ComponentModel.Description("Zmrazenie ročného odpisu")>
    ZmrazenieRocnehoOdpisu = 110
    <System.ComponentModel.Description("Predĺženie odpisovania")>
    PredlzenieOdpisovania = 120
    <System.ComponentModel.Description("Zmena odpisovej skupiny")>
    ZmenaOdpisovejSkupiny = 200
    <System.ComponentModel.Description("Zmena spôsobu odpisovania")>
    ZmenaSposobuOdpisovania = 210
    <System.ComponentModel.Description("Tvorba opravnej položky k majetku")>
    TvorbaOpravnejPolozky = 300
    <System.ComponentModel.Description("Zrušenie opravnej položky k majetku")>
    ZrusenieOpravnejPolozky = 310
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Aktivacia = 900
    Nahodilanc_YZ_KV = 901
    Nalezcnst_INV_YI = 902
    PocZostatokDanovy = 903
    PocZostatokDanovySkpMaj = 904
    Premiestnenie = 905
    Virtualny = 906
    VymernaBazaZvysenie_YK_KI = 907
    VyradenieBezVynofenia = 908
    ZostatkovaCena = 909
    ePrevodPrecinenieOdpisok = 910
    ePrevodPrecineniePripisok = 911
    ' g012f: 012 TlacakPuInventurnySupis's two final-depreciation kinds (another version), which its sums leave out
    OdpisovanieKoncoveUctovanie = 912
    OdpisovanieKoncoveNaklady = 913
    ' s14 g012g: 012 EditPohybMajetok's movement kinds of another version with no kind here (the form lays itself out for each)
    <System.ComponentModel.Browsable(False)> OpravaZaradenia = 914
    <System.ComponentModel.Browsable(False)> DoOdpisovania = 915
    <System.ComponentModel.Browsable(False)> RozpustenieOhodnoteneho = 916
    <System.ComponentModel.Browsable(False)> PouzitiaNaUhradu = 917
    <System.ComponentModel.Browsable(False)> OhodnotenieOprava = 918
    <System.ComponentModel.Browsable(False)> CenaPozemku = 919
End Enum

Public Enum eTypVycisleniaSpisu
    <ObneDor.Fw.Data.DescriptionEn("Tariff")>
    Tarifny = 0
    <ObneDor.Fw.Data.DescriptionEn("Hourly")>
    Hodinovy = 1
    <ObneDor.Fw.Data.DescriptionEn("Flat-rate")>
    Paušalny = 2
    ' Kinds 014's EditHVydPravPravo and EditVycisleniePravo.2 name (r5d).
    <ObneDor.Fw.Data.DescriptionEn("Professional fee")>
    ProfesijnyPoplatok = 3
    <ObneDor.Fw.Data.DescriptionEn("Project")>
    Projekt = 4
    <ObneDor.Fw.Data.DescriptionEn("Out-of-town")>
    Vidicne = 5
End Enum

Public Enum eTypAktivaciaOdpoved
    Žiadosť = 0
    Kľúč = 1
    Text = 2
    Prevzal
End Enum

Public Enum eTypZmeny
    Ranná = 0
    Poobedná = 1
    Nočná = 2
End Enum

Public Enum eTypRegMailing
    Null = 0
    Registrované = 1
    Potvrdenie = 2
    ' Names another version of the program uses (014 r5f callers).
    RegZozmiény = 3
    RegNovy = 4
End Enum

Public Enum eTypUpomienky
    <System.ComponentModel.Description("Prvá upomienka")>
    Prva = 0
    <System.ComponentModel.Description("Druhá upomienka")>
    Druha = 1
    <System.ComponentModel.Description("Pokus o zmier")>
    PokusZmier = 2
    <System.ComponentModel.Description("Právnik")>
    Pravnik = 3
    <System.ComponentModel.Description("Upomienka podľa zákaziek")>
    PodlaZakaziek = 4
    ' The names SaldoUpomienkyForm (014) gives the same five kinds, in the same order (its list position is the kind)
    Uhrada = Prva
    ZmierS3SKlamou = Druha
    PratelskyZmier = PokusZmier
    Vypoved = Pravnik
    VyzvaNaUhradu = PodlaZakaziek
End Enum

Public Enum eTypPreVykazSD
    <System.ComponentModel.Description("Nezaradené")>
    Nezaradene = 0
    <System.ComponentModel.Description("Lieh")>
    Lieh = 1
    <System.ComponentModel.Description("Pivo")>
    Pivo = 2
    <System.ComponentModel.Description("Víno")>
    Vino = 3
    <System.ComponentModel.Description("Cigarety")>
    Cigarety = 4
    <System.ComponentModel.Description("Cigary, Cigarky, Tabak")>
    CigaryCigarkyTabak = 5
    ' s17g002pb: the other version's tobacco statement kinds of one customer (002 SelneRix TlacakKarta.3: piece weight, cigarillos,
    ' cigarillos in child-proof packs, the VKD statement, cigarettes counted in cartons of the card's one unit)
    <System.ComponentModel.Browsable(False)> tpVsdSlovenskeSynove_hmotnostNaKs = 6
    <System.ComponentModel.Browsable(False)> tpVsdSlovenskeSynove_cigarillos = 7
    <System.ComponentModel.Browsable(False)> tpVsdSlovenskeSynove_cigarillosVChildproofBaleni = 8
    <System.ComponentModel.Browsable(False)> tpVkdSlovenskeSynove = 9
    <System.ComponentModel.Browsable(False)> tpVsdSlovenskeSynove_vytazTabakCigarety = 10
End Enum

Public Enum eTypPreDSN
    <System.ComponentModel.Description("Vlastné výrobky")>
    VlastneVyrobky = 0
    <System.ComponentModel.Description("Dovoz")>
    Dovoz = 1
End Enum

''' <summary>
''' Materiál and Výrobok follow Tovar as 1 and 2. The rest jump to 10, 20, 30 and 31, with Ine at
''' -1.
''' </summary>
Public Enum eTypKarty
    Ine = -1
    Tovar = 0
    Materiál
    Výrobok
    Obal = 10
    Komis = 20
    Neskladová = 30
    <System.ComponentModel.Browsable(False)> Neskladova = Neskladová ' s18f: 002 ImportIneXstationWelvaTor (other version's name)
    <System.ComponentModel.Browsable(False)> Skladova = Tovar ' s18f: 002 ImportIneXmlMelneRio, ImportIneXml_ISPadmin, ImportIneXml_OrionOD (other version's names)
    <System.ComponentModel.Browsable(False)> Sklad = Tovar
    <System.ComponentModel.Browsable(False)> MaterialOv = Materiál
    <System.ComponentModel.Browsable(False)> Zaloha = 190 ' s18f: the other data version's advance (deposit) card 002's ImportIneXml_LorvezoFa creates; a value of its own
    Sada = 31
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> RegistrovanyTovar = 40
    <System.ComponentModel.Browsable(False)> Komodita = 41
    ' s14g002l: names of the other data version the catalogue-card panels (002, issue 23) use
    <System.ComponentModel.Browsable(False)> VyrobokZmatok = 42
    <System.ComponentModel.Browsable(False)> Kartaaccesory = 43
    <System.ComponentModel.Browsable(False)> KartaVyrobokPolotovar = 44
    <System.ComponentModel.Browsable(False)> Undefined = 45
    <System.ComponentModel.Browsable(False)> VyrobokVlastnyNakup = 46
    <System.ComponentModel.Browsable(False)> VyrobnaNorma = 47
    <System.ComponentModel.Browsable(False)> PolotovarVyroby = 48
    <System.ComponentModel.Browsable(False)> Skladovy = 49
    <System.ComponentModel.Browsable(False)> TechnologickeFrakcie = 50
    <System.ComponentModel.Browsable(False)> VyrobaSluzbaCinnost = 51
    <System.ComponentModel.Browsable(False)> KontaktnePodstatneMeno = 52
    <System.ComponentModel.Browsable(False)> VyrobokN = 53
    ' s14g002j: card kinds of the other data version 002's EditKartaKomponent names (the ambulant price is offered for them)
    <System.ComponentModel.Browsable(False)> Surovina = 70
    <System.ComponentModel.Browsable(False)> ExterneSluzby = 71
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden (values clear of the end, where other helpers add)
    <System.ComponentModel.Browsable(False)> Motorova = 180
    <System.ComponentModel.Browsable(False)> Vozidlo = 181
    <System.ComponentModel.Browsable(False)> EkoPoplatky = 182
    <System.ComponentModel.Browsable(False)> Kaucie = 183
    <System.ComponentModel.Browsable(False)> Lubovolna = 184
    <System.ComponentModel.Browsable(False)> Vyrobok = 185
    ' s14g002k: names of the other data version 002's ExportToXmlOrionVEF sorts item lines by (services, note lines)
    <System.ComponentModel.Browsable(False)> Sluzba = 170
    <System.ComponentModel.Browsable(False)> SluzbaVV = 171
    <System.ComponentModel.Browsable(False)> Poznamka = 172
    ' s14g021e: the other data version's credit/debit amount cards; 021's Shoptet feed writes them as gift_certificate/service
    <System.ComponentModel.Browsable(False)> CastkaKreditovaYYY = 173
    <System.ComponentModel.Browsable(False)> CastkaDebetovaXXX = 174
    ' s15g002p: the other data version's card kind 002's ExportToXmlOrionVED writes as item_type Z
    <System.ComponentModel.Browsable(False)> Finalny_produkt = 175
    ' s15g002p: the other data version's unclassified card kind 002's ImportIneCsvShellFakturaDosla gives new cards
    <System.ComponentModel.Browsable(False)> Nezaradene = 176
    ' s17g002pb: the other data version's evidenced stock card, costed at purchase cost under Abse (002 TlacakRekapitulacia margin)
    <System.ComponentModel.Browsable(False)> ZasobaEvidovana = 177
    ' s17g002z: the other data version's food-product card kind (002 TlacakKarta's BRILETOR reports print only these unless Stepanow is set)
    <System.ComponentModel.Browsable(False)> VyrobokPotravinaPohladavka = 178
    ' s18e: card kinds 002's imports from other systems (ImportIneEdi*, ImportInePelvino, ImportIneTxtKrosOmega) give a new stock card; the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> nezaradena = Undefined
    <System.ComponentModel.Browsable(False)> Karta = 1850
    <System.ComponentModel.Browsable(False)> TypSklad = 1851
    <System.ComponentModel.Browsable(False)> Predany = 1852
    ' s18g: the other version's card kinds 002's EditSklad (default card kind) and EditPredkontaciaOasis (posting templates) name
    <System.ComponentModel.Browsable(False)> Material = Materiál
    <System.ComponentModel.Browsable(False)> Materialova_karta_odpadu = 186
    <System.ComponentModel.Browsable(False)> Material_karta_remanentu = 187
    <System.ComponentModel.Browsable(False)> Všetky = 188
    <System.ComponentModel.Browsable(False)> Nestandartizovany = 189
    <System.ComponentModel.Browsable(False)> KartaNeskladovaPolozka = Neskladová
    <System.ComponentModel.Browsable(False)> Komisionar = Komis
End Enum

Public Enum eTypMJ
    MJ = 0
    Balenie = 1
    <System.ComponentModel.Description("Obal oddeliteľný")>
    ObalOddeliteľný = 2
    <System.ComponentModel.Description("Obal neoddeliteľný")>
    ObalNeoddeliteľný = 3
    ' Added for 014 (TerminalEanBrinotiaHT682 finds a further unit by its EAN).
    Ean = 4
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Ostatna = 10
    <System.ComponentModel.Browsable(False)> PoctovaMJ = 11
    <System.ComponentModel.Browsable(False)> Sustava = 12
    <System.ComponentModel.Browsable(False)> Vydaj = 13
    <System.ComponentModel.Browsable(False)> nieje = 14
    ' s14g002l: the other data version's fixed unit (002 SpolfunOasis compares its Cena_mj)
    <System.ComponentModel.Browsable(False)> Fixna = 15
    ' s15g002q: the other version's production unit and its conversion to the receipt unit (002 EditPolVIZamena)
    <System.ComponentModel.Browsable(False)> VyrMJ = 16
    <System.ComponentModel.Browsable(False)> PrevodVyrMJNaPrijmMJ = 17
    ' s15g002q: the other version's decimal-row unit (002 EditPolVIPozicieSarze keeps its counter quantity read-only)
    <System.ComponentModel.Browsable(False)> Radadecimalna = 18
    ' s16g002s: the other version's unit with its own package EAN (002 EditMJPV enables the package-EAN editor for it)
    <System.ComponentModel.Browsable(False)> Preparek = 19
    ' s16g002s: the other version's basic unit type (002 GridEtikety converts a label's purchase price to the base unit for it)
    <System.ComponentModel.Browsable(False)> Zakladna = 20
End Enum

Public Enum eTypMJPV
    PrijmovaMJ = 0
    VydajovaMJ = 1
End Enum

Public Enum eTriedeniePolozieDokladu
    <System.ComponentModel.Description("Poradové číslo")>
    PorCislo = 0
    <System.ComponentModel.Description("Číslo tovaru")>
    CisloTovaru = 1
    <System.ComponentModel.Description("Názov tovaru")>
    NazovTovaru = 2
End Enum

Public Enum eTypKontaktInfo
    Telefon
    Eamil
    Adresa
End Enum

Public Enum eTypUcastnika
    Osoba = 0
    Užívateľ = 1
End Enum

''' <summary>
''' Values step in fifties or tens by group. Each Description holds the short code shown, with ALL
''' shown as "Všeobecný" and OD_PFV and OV_PFD shown without underscores.
''' </summary>
Public Enum eTpoh
    <System.ComponentModel.Description("Všeobecný")>
    ALL = 0
    <System.ComponentModel.Description("PS")>
    PS = 1
    <System.ComponentModel.Description("PE")>
    PE = 100
    <System.ComponentModel.Description("PI")>
    PI = 150
    <System.ComponentModel.Description("VE")>
    VE = 200
    <System.ComponentModel.Description("VI")>
    VI = 250
    <System.ComponentModel.Description("SHOP")>
    SHOP = 290
    <System.ComponentModel.Description("PDFD")>
    PDFD = 300
    <System.ComponentModel.Description("PDFV")>
    PDFV = 350
    <System.ComponentModel.Description("ODPFV")>
    OD_PFV = 400
    <System.ComponentModel.Description("OVPFD")>
    OV_PFD = 450
    <System.ComponentModel.Description("CP")>
    CP = 500
    <System.ComponentModel.Description("CD")>
    CD = 550
    <System.ComponentModel.Description("INV")>
    INV = 600
    <System.ComponentModel.Description("SZ")>
    SZ = 610
    <System.ComponentModel.Description("VP")>
    VP = 620
    <System.ComponentModel.Description("CSP")>
    CSP = 630
    <System.ComponentModel.Description("CSV")>
    CSV = 640
    <System.ComponentModel.Description("Reklamácia")>
    Reklamacia = 650
    <System.ComponentModel.Description("PPD")>
    PPD = 700
    <System.ComponentModel.Description("VPD")>
    VPD = 710
    ' r5c: movement kinds EditDorraTixTypDokladu and TBGDocuxWatcher (014) name
    P = 800
    V = 810
    O = 820
    JO = 830
    ObjPrijata = 840
    ' Added for 014 (TlacDoGriduEcoSunWin, VyberAgendaHelper): the other version's movement kinds they filter by.
    <System.ComponentModel.Description("Izs")>
    Izs = 720
    <System.ComponentModel.Description("Prij")>
    Prij = 730
    <System.ComponentModel.Description("Vstup")>
    Vstup = 740
    <System.ComponentModel.Description("Výstup")>
    Vystup = 750
    <System.ComponentModel.Description("Výrobné výdajky")>
    VyrVydajky = 760
    <System.ComponentModel.Description("Výrobné príjemky")>
    VyrPrijemky = 770
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("N")> N = 900
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("IM")> IM = 901
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("R")> R = 902
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Nakupky_11")> Nakupky_11 = 903
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Ponuky_51")> Ponuky_51 = 904
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Predajky_56")> Predajky_56 = 905
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Objednavky")> Objednavky = 906
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("eVyroba")> eVyroba = 907
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("eVyrobaBezBaliciehoMat")> eVyrobaBezBaliciehoMat = 908
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("eVyrobaSBalicimMaterialom")> eVyrobaSBalicimMaterialom = 909
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Shop_Vyroba")> Shop_Vyroba = 910
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Pohyb_budovy_z_isu")> Pohyb_budovy_z_isu = 911
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("TOVAR_VYDAJ_PREDAJ_S_DPH")> TOVAR_VYDAJ_PREDAJ_S_DPH = 912
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("tpSklad")> tpSklad = 913
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdPriillTD1")> OdPriillTD1 = 914
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Ponuka_odberatelovi")> Ponuka_odberatelovi = 915
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Dodávateľská_faktúra_prijatá")> Dodávateľská_faktúra_prijatá = 916
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VyberUhradyOP")> VyberUhradyOP = 917
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("vyberUhradyoPF")> vyberUhradyoPF = 918
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("vf")> vf = 919
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OBJV")> OBJV = 920
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OBJD")> OBJD = 921
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Tlac")> Tlac = 922
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Vygenerovanie")> Vygenerovanie = 923
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VyrobneDodavky")> VyrobneDodavky = 924
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PrijemnaFaktura")> PrijemnaFaktura = 925
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdberProduktu")> OdberProduktu = 926
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PrijemKFenrevelPriyemky")> PrijemKFenrevelPriyemky = 927
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Fenrevel_vram_prijem_produk_do_skladu")> Fenrevel_vram_prijem_produk_do_skladu = 928
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Fenrevel_Objednavka_Vydaj")> Fenrevel_Objednavka_Vydaj = 929
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Fenrevel_Objednavka_Prijem")> Fenrevel_Objednavka_Prijem = 930
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Doklad")> Doklad = 931
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Vydaj_zo_sarze")> Vydaj_zo_sarze = 932
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Claney_pohyb")> Claney_pohyb = 933
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("FA_Vydana")> FA_Vydana = 934
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("oDagenerAutoPredkontUCTOVANIEPI")> oDagenerAutoPredkontUCTOVANIEPI = 935
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("obNakup")> obNakup = 936
    ' s13g021c: the closing-balance row of the stock movements list (021 PohybyZaSkladyHelper; its opening row is PS)
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PoK")> PoK = 937
    ' s15g002q: the other version's shop movement kinds (002 uPanelGridHromadZmenaMnozstvo captions, EditVyrobneCisla issues R007/V001/VaMP)
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PouzitDodanyTovar")> PouzitDodanyTovar = 938
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PouzitDodanyTovarRychlyPrijem")> PouzitDodanyTovarRychlyPrijem = 939
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("ReklamaciaRucneDodaneOdoslanie")> ReklamaciaRucneDodaneOdoslanie = 940
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("InventurnaKontrola")> InventurnaKontrola = 941
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("ObjednavateMnozstvoPrijem")> ObjednavateMnozstvoPrijem = 942
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("ObjednavateMnozstvoVydaj")> ObjednavateMnozstvoVydaj = 943
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PrijatiePraznychSchranok")> PrijatiePraznychSchranok = 944
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdoslanieNaPrecistenie")> OdoslanieNaPrecistenie = 945
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdoslanieNaPrekategorizovanie")> OdoslanieNaPrekategorizovanie = 946
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdoslanieNaOprav")> OdoslanieNaOprav = 947
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("OdoslanieNaReklamaciu")> OdoslanieNaReklamaciu = 948
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VrateniePraznychSchranok")> VrateniePraznychSchranok = 949
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VratenePrecistene")> VratenePrecistene = 956
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VratenePrekategorizovane")> VratenePrekategorizovane = 957
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VrateniePoOprave")> VrateniePoOprave = 958
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("R007")> R007 = 953
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("V001")> V001 = 954
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("VaMP")> VaMP = 955
    ' s14g002j: row kinds of the other data version 002's card movement panels (uPanelKartaPohybyZaSklady*) shade
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Prevod")> Prevod = 950
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("Predaj")> Predaj = 951
    <System.ComponentModel.Browsable(False), System.ComponentModel.Description("PredchoziObdobi")> PredchoziObdobi = 952
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> otocenaPokladnica = 1170
    <System.ComponentModel.Browsable(False)> zostatocnaPokladnica = 1171
    <System.ComponentModel.Browsable(False)> NA_ROZVOZ = 1172
    <System.ComponentModel.Browsable(False)> PEZA = 1174
    <System.ComponentModel.Browsable(False)> OP = 1175
    ' s15g002p: the other data version's names 002's ImportIneXmlEcosunPE branches on; its two callers (uPanelGridPe.8) pass these
    <System.ComponentModel.Browsable(False)> Prijemka_PE = zostatocnaPokladnica
    <System.ComponentModel.Browsable(False)> Faktura_FS = otocenaPokladnica
    ' s15g002p: the other data version's movement kinds 002's uPanelPredkontacie shows the stock side only for
    <System.ComponentModel.Browsable(False)> PP = 1180
    <System.ComponentModel.Browsable(False)> ZrusenieOS = 1181
    ' s17g002pd: the other version's movement kinds 002's BRILETOR export (ExportToXmlBRILETOR, TlacakBRILETOR.5) sorts movements by
    <System.ComponentModel.Browsable(False)> BRILETOR_Prijem = 1200
    <System.ComponentModel.Browsable(False)> BRILETOR_Vydaj = 1201
    <System.ComponentModel.Browsable(False)> BeznyPohyb = 1202
    <System.ComponentModel.Browsable(False)> ZlyPohyb = 1203
    <System.ComponentModel.Browsable(False)> Prevodky = 1204
    <System.ComponentModel.Browsable(False)> Prijemky = 1205
    <System.ComponentModel.Browsable(False)> Vydajky = 1206
    ' s18g: the other version's movement kinds: 002's EditPredkontaciaOasis (posting templates: issued/received invoice, issue, retail; the stock document kinds it lists),
    ' GridZalohovaneJednorazoveObaly (direct and customer invoices), TlacakNepohyblivaZasoba (a received receipt, PE)
    <System.ComponentModel.Browsable(False)> FV = 960
    <System.ComponentModel.Browsable(False)> PF = 961
    <System.ComponentModel.Browsable(False)> VY = 962
    <System.ComponentModel.Browsable(False)> MO = 963
    <System.ComponentModel.Browsable(False)> vsSkladoveZalohova = 964
    <System.ComponentModel.Browsable(False)> vsSkladoveFaktura = 965
    <System.ComponentModel.Browsable(False)> Nakup = 966
    <System.ComponentModel.Browsable(False)> Odpis = 967
    <System.ComponentModel.Browsable(False)> PriameFaktury = 968
    <System.ComponentModel.Browsable(False)> OdberatelskeFaktury = 969
    <System.ComponentModel.Browsable(False)> pohybDoslyPrijem = PE
End Enum
