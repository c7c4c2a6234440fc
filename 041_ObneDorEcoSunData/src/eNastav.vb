''' <summary>
''' Three choices valued 10, 20 and 100; zero names no member.
''' </summary>
Public Enum eNastav
	CisloFA = 10
	CisloDL = 20
	Vsetky = 100
End Enum
