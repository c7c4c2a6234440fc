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
End Enum
