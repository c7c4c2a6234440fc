''' <summary>
''' Single form version, 0, labelled with the date it applies from.
''' </summary>
Public Enum eVerziaOssV
    <ComponentModel.Description("Platný od 1.10.2021")> PlatnyOd_2021_10 = 0
End Enum
