''' <summary>
''' Single form version, 0, labelled with the date it applies from.
''' </summary>
Public Enum eVerziaSV
	<ComponentModel.Description("Platný od 1.10.2014")> PlatnyOd_2014_10 = 0
End Enum
