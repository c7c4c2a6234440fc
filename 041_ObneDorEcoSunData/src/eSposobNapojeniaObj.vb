Imports System.ComponentModel

''' <summary>
''' Pripojit = 0 is the default of an unset field.
''' </summary>
Public Enum eSposobNapojeniaObj
	<Description("Pripojiť")>
	Pripojit
	<Description("Napojiť")>
	Napojit
    ' r5c: TBGDocuxWatcher (014) names
    BezPrijmu = 2
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> KopiaPolozky = 3
End Enum
