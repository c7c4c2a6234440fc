''' <summary>
''' The picture shown beside a message or an information row (sInfoText and the message boxes):
''' errors, warnings, information, success and a few named icons.
''' </summary>
Public Enum EnumObrazok
    normal = 0
    Chyba
    chybne
    [Error]
    ObrazokChyba
    SocP_VF_Chyba
    [Stop]
    stopka
    DVStop
    Varovanie
    DVVarovanie
    ImVarovanie
    Warning
    Upozornenie
    Vykricnik
    Vystraha
    Zlte
    Info
    Informacia
    ObrazokInfo
    DVInfo
    udalosti
    OK
    Fajka
    HotovoMale
    UspesneCerveny
    Novy
    Prazdny
    bezHodnoty
    PrichadzajuceFakturaIcon
End Enum
