''' <summary>
''' Všetko is 0, the value of an unset field.
''' </summary>
Public Enum eUowValidacia
    Všetko = 0
    Delete = 1
End Enum
