''' <summary>
''' Two members, MD and DL, implicitly valued 0 and 1.
''' </summary>
Public Enum eMdDl
	MD
	DL
End Enum
