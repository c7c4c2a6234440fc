''' <summary>
''' Vozidlo is 0, so it is the default of an unset transport mode.
''' </summary>
Public Enum eTypVypocetDoprava
    Vozidlo = 0
    Peso = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    Automobil = 1000
    AutoBezPremavky = 1001
    Autom = 1002
    Osobna_Terenne = 1003
    Preddef = 1004
    [Auto] = 1005
    Nespecifikovane = 1006
    Rychla = 1007
End Enum
