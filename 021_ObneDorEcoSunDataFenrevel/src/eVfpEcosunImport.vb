' eVfpEcosunImport: written from its callers (ImportVfpFENREVEL.Import(coImp) selects the import step by it); no part holds it.
' The members are the steps ImportVfpFENREVEL names, numbered in their order there.

''' <summary>Krok importu z VFP (Fenrevel), ktorý vykoná ImportVfpFENREVEL.Import.</summary>
Public Enum eVfpEcosunImport
    Uzivatelia
    FenrevelParamDokladov
    FenrevelCisMJ
    skupkar
    FenrevelCisMatSkup
    FenrevelTovarOdberZlava
    FenrevelCisSkl
    SkladovaKarta
    Obrazky
    FenrevelDoklady
    FenrevelObjednavky
    FenrevelTexty
    Predkontacie
    Pcenniky
    ColnySadzobnik
    Komponentar
    Norritec
    VyrobneTriedy
    ShopZakaznikeKarty
    ShopAllBlok
    ShopCisKar
    SpustiBatch
    Uhrady
    UhradyNUhradene
    DranodorKontrola
    IndividualnyCennik
    DalsieEAN
    ImportFIFOF
    ImportFIFOP
    ImportFIFOV
    ImportFIFOuhrada
    ImportPSC
    ImportSZ
    ImportCisAuto
    ImportVyrobneCisla
    ImportHistoriaCien
    skupkarStavSkup
    DopredajneMnozstvaSumaKodov
    DoMisuZaznamPohyb
    Nedodane
    DoplCis_poh
    Dodavatelske_blo
    Obchodni
    OznacOrganizacie
    SumObjednavok
    SumOBjednavoknazakx
    IdentifikacaciaKariet
    RozpadOdbytuPodlaKariet
    ZostatkyKusovnikaP1
    VyrobneCislaKeyWord
    VyrobneCislaHesla
    ZostatkyKusovnikaP2
End Enum
