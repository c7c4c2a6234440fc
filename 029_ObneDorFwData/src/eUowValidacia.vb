''' <summary>
''' Všetko is 0, the value of an unset field.
''' </summary>
Public Enum eUowValidacia
    Všetko = 0
    Delete = 1
    ' Names other files of the program use for these members.
    CheckVymazat = Delete
End Enum
