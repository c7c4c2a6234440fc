Public Enum SavedType
    ''' <summary>
    ''' Each member has an explicit value, so reordering members does not change any member's
    ''' number.
    ''' </summary>
    SaveAndNew = 0
    SaveOnly = 1
    SaveAndClose = 2
    SaveClosingForm = 3
End Enum
