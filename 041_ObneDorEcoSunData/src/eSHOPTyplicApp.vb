''' <summary>
''' Holds a single member, Firemná, with the value 0.
''' </summary>
Public Enum eSHOPTypLicApp
    Firemná = 0
End Enum
