''' <summary>
''' Lists two document kinds, FA and obj, implicitly numbered 0 and 1.
''' </summary>
Public Enum DruhDokladuCrm
	FA
	obj
End Enum
