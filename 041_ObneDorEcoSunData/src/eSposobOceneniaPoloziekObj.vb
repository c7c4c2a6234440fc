Imports System.ComponentModel

''' <summary>
''' PodlaFA = 0 and PodlaOBJ = 1, the same numbers as eSposobUplateniaZliav.
''' </summary>
Public Enum eSposobOceneniaPoloziekObj
	<Description("Podľa faktúry")>
	PodlaFA
	<Description("Podľa objednávky")>
	PodlaOBJ
End Enum
