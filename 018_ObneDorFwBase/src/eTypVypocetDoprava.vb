''' <summary>
''' Vozidlo is 0, so it is the default of an unset transport mode.
''' </summary>
Public Enum eTypVypocetDoprava
    Vozidlo = 0
    Peso = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Automobil = 1000
    <Global.System.ComponentModel.Browsable(False)> AutoBezPremavky = 1001
    <Global.System.ComponentModel.Browsable(False)> Autom = 1002
    <Global.System.ComponentModel.Browsable(False)> Osobna_Terenne = 1003
    <Global.System.ComponentModel.Browsable(False)> Preddef = 1004
    <Global.System.ComponentModel.Browsable(False)> [Auto] = 1005
    <Global.System.ComponentModel.Browsable(False)> Nespecifikovane = 1006
    <Global.System.ComponentModel.Browsable(False)> Rychla = 1007
End Enum
