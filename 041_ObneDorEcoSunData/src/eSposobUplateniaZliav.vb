Imports System.ComponentModel

''' <summary>
''' PodlaFA = 0 and PodlaOBJ = 1, the same numbers as eSposobOceneniaPoloziekObj. They are still
''' separate types.
''' </summary>
Public Enum eSposobUplateniaZliav
    <Description("Podľa faktúry")>
    PodlaFA
    <Description("Podľa objednávky")>
    PodlaOBJ
    ' r5c: TBGDocuxWatcher (014) names
    PoMnozstve = 2
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> NeUplatňovať = 3
End Enum
