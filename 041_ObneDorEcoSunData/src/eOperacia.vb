''' <summary>
''' Plus and Mínus equal +1 and −1, so a cast gives the sign.
''' </summary>
Public Enum eOperacia
	Plus = 1
	Mínus = -1
End Enum
