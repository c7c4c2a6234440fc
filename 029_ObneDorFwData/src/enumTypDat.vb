''' <summary>
''' NoGroup is 0, the value of an unset field.
''' </summary>
Public Enum enumTypDat
    NoGroup = 0
    IsGroup = 1
    IsInGroup = 2
    ' Names other files of the program use for these members.
    Ciselnik = 3
    ' The name the column-settings tree uses for a group node.
    Skupina = IsGroup
End Enum
