' eVfpEcosunImport: written from its callers (ImportVfpFENREVEL.Import(coImp) selects the import step by it); no part holds it.
' The members are the steps ImportVfpFENREVEL names. Values (s18 l): the import codes that ImportWinOASIS (002) passes for
' each step (its InitButtons/button handlers; the same numbers as eVfpFenrevelImport); steps no caller numbers take free values from 60.

''' <summary>Krok importu z VFP (Fenrevel), ktorý vykoná ImportVfpFENREVEL.Import.</summary>
Public Enum eVfpEcosunImport
    Uzivatelia = 10
    FenrevelParamDokladov = 9
    FenrevelCisMJ = 2
    skupkar = 21
    FenrevelCisMatSkup = 3
    FenrevelTovarOdberZlava = 54
    FenrevelCisSkl = 1
    SkladovaKarta = 4
    Obrazky = 17
    FenrevelDoklady = 5
    FenrevelObjednavky = 11
    FenrevelTexty = 6
    Predkontacie = 7
    Pcenniky = 8
    ColnySadzobnik = 12
    Komponentar = 14
    Norritec = 15
    VyrobneTriedy = 16
    ShopZakaznikeKarty = 18
    ShopAllBlok = 22
    ShopCisKar = 23
    SpustiBatch = 100
    Uhrady = 13
    UhradyNUhradene = 60
    DranodorKontrola = 40
    IndividualnyCennik = 19
    DalsieEAN = 20
    ImportFIFOF = 52
    ImportFIFOP = 51
    ImportFIFOV = 50
    ImportFIFOuhrada = 53
    ImportPSC = 55
    ImportSZ = 56
    ImportCisAuto = 57
    ImportVyrobneCisla = 24
    ImportHistoriaCien = 25
    skupkarStavSkup = 61
    DopredajneMnozstvaSumaKodov = 62
    DoMisuZaznamPohyb = 63
    Nedodane = 64
    DoplCis_poh = 65
    Dodavatelske_blo = 66
    Obchodni = 67
    OznacOrganizacie = 68
    SumObjednavok = 69
    SumOBjednavoknazakx = 70
    IdentifikacaciaKariet = 71
    RozpadOdbytuPodlaKariet = 72
    ZostatkyKusovnikaP1 = 73
    VyrobneCislaKeyWord = 74
    VyrobneCislaHesla = 75
    ZostatkyKusovnikaP2 = 76
End Enum
