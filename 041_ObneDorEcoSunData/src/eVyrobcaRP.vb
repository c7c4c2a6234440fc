''' <summary>
''' Elcom is 0 and the default; FiskalPro is 1.
''' </summary>
Public Enum eVyrobcaRP
    <ComponentModel.Description("Elcom")>
    Elcom
    <ComponentModel.Description("FiskalPRO")>
    FiskalPro
End Enum
