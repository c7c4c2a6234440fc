''' <summary>
''' Three members with explicit values 0, 1 and 2, without description attributes.
''' </summary>
Public Enum eProTypLicApp
    Firemná = 0
    Právnická = 1
    HIS = 2
End Enum
