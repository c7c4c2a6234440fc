''' <summary>
''' Three states valued 10, 20 and 30; a default zero matches none.
''' </summary>
Public Enum eNapocet
	Z_vydaja = 10
	Zaporny_stav = 20
	Nenapocitana = 30
End Enum
