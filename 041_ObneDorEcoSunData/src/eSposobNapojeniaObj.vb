Imports System.ComponentModel

''' <summary>
''' Pripojit = 0 is the default of an unset field.
''' </summary>
Public Enum eSposobNapojeniaObj
	<Description("Pripojiť")>
	Pripojit
	<Description("Napojiť")>
	Napojit
End Enum
