''' <summary>
''' The square brackets have no effect on the names. Dočasná = 9 leaves a gap after 1. Neaktívna = 0
''' is the default.
''' </summary>
Public Enum eStavLicencie
	[Neaktívna] = 0
	[Aktívna] = 1
	[Dočasná] = 9
End Enum
