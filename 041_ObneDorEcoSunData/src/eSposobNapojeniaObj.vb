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
End Enum
