''' <summary>
''' Cesty is 0, so it is the default for an unset map type.
''' </summary>
Public Enum eTypMapa
    Cesty = 0
    Satelitna = 1
    Kombinovana = 2
    Normal = Cesty
    Satelit = Satelitna
    SatelitKombinovane = Kombinovana
    Satelitne = Satelitna
    Kombinovane = Kombinovana
    ' Further names other files use; each has a value of its own (none of the cases above).
    Bing = Normal
    Road = Normal
    BingMap = Normal
    Vsetko = Kombinovana
    <Global.System.ComponentModel.Browsable(False)> MapaTak = 1000
    VsetkyTriedy = Kombinovana
    StandardZakladna = Normal
End Enum
