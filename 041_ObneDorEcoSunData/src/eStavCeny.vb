' Price source: customer price list (1), general price list (2), or undetermined (0).
Imports System.ComponentModel

Public Enum eStavCeny
    <Description("Všeobecný cenník")>
    VseobecnyCennik = 2
    <Description("Zákaznícky cenník")>
    ZakaznickyCennik = 1
    <Description("Neurčené")>
    Neurcene = 0
End Enum
