Imports System.ComponentModel

''' <summary>
''' Rozuctovanie = 0 is the default of an unset field.
''' </summary>
Public Enum eJUprijmyVydavky
    <Description("Rozúčtovanie (rozdelenie) položky")> Rozuctovanie = 0
    <Description("Výdavky neodpočitateľné od základu dane")> VydavkyNeodpocitatelneOdZakladuDane = 1
    <Description("Výdavky odpočitateľné od základu dane")> VydavkyOdpocitatelneOdZakladuDane = 2
    <Description("Príjmy nezvyšujúce základ dane")> PrijmyNezvysujuceZakladDane = 3
    <Description("Príjmy zvyšujúce základ dane")> PrijmyZvysujuceZakladDane = 4
    <Description("Priebežná položka")> PriebeznaPolozka = 5
    <Description("Sociálny fond nevykazovaný")> SocialnyFondNevykazovany = 6
    <Description("Príjmy aj výdavky")> Oboje = 7 ' r5e: EditPenaznyDennikBase
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Prijem = 8
    Vydaj = 9
    VyrovnavaciaPolozka = 10
    ' s14 g012g: 012 TlacakJuPenaznyDennik's kinds of another version (row order 1-5 of its prints; the last also fills the
    ' transit columns). No kind here has their meaning, so no movement carries them.
    <Browsable(False)> UvPrevodNaDalsieZucObdobie = 901
    <Browsable(False)> UvPrijate = 902
    <Browsable(False)> UvPrevodyUctovLStavu = 903
    <Browsable(False)> UvPoplatky = 904
    <Browsable(False)> UvMajetokDoUzZroj = 905
    ' s17g012k: 012 EditPohybCleneniePenaznyDennik's kinds of another version (the kinds its movement columns offer); no kind
    ' here has their meaning
    <Browsable(False)> Intopokladnica = 906
    <Browsable(False)> PrevodymMedzipokladn = 907
    <Browsable(False)> KPokl = 908
    <Browsable(False)> ZahrCudzomena = 909
    <Browsable(False)> VydajPlatbaBezDPH = 910
    <Browsable(False)> VydajPlatbaVratDaneZamestnancom = 911
    <Browsable(False)> VydajHotovostPrevodMedziucty = 912
End Enum

''' <summary>
''' Nepocitat is 4, so values 2 and 3 have no member. Keep explicit numbers when adding members,
''' so that existing values stay unchanged.
''' </summary>
Public Enum eJuSposobVypoctuDPH
    <Description("Štandardný")> Standardny = 0
    <Description("Dopočítať základ")> DopocitatZaklad = 1
    <Description("Manuálny - neprepočítať")> Nepocitat = 4
    ' Named by 014's EditPenaznyDennik (F7 cycle) (r5d).
    <Description("Oslobodené")> Oslobodeny = 5
End Enum

''' <summary>
''' Uplatniť = 0, so an unset field means the VAT is claimed.
''' </summary>
Public Enum eJuUplatnenieDPH
    <Description("Uplatniť")> Uplatniť = 0
    <Description("Neuplatnená v PD")> Neuplatnená_v_PD = 1
    <Description("Nie je DPH")> NieJeDPH = 2
    ' r5e: EditPenaznyDennikBase/EditSaldoUhrada
    <Description("DPH neplatca")> DPHneplatca = 3
    <Description("Uplatniť v budúcom období")> UDPH_Buduce_Obdobie = 4
    ' g012: 012 ImportVypisovJu's lines of an imported statement, not yet decided
    <Description("Neurčené")> NEurceny = 5
End Enum

Public Enum eJuPoradieRozuctovaniaUhrad
    <Description("Pomerne")> Pomerne = 0
    <Description("Najskôr DPH, potom základ")> NajskorDPH = 1
End Enum

Public Enum eJuVypocetRozuctovaniaUhrad
    <Description("Pôvodný výpočet")> Povodny = 0
    <Description("Výpočet s evidenciou preplatku")> Novy = 1
    ' Named by 014's uPanelGridSaldo.5 (r5d).
    <Description("Výpočet ku koncu dňa")> EndOfDay = 2
    <Description("Vlastný výpočet")> Vlastny = 3 ' r5e: EditPenaznyDennikBase
End Enum
