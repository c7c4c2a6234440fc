Public Enum SavedType
    ''' <summary>
    ''' Each member has an explicit value, so reordering members does not change any member's
    ''' number.
    ''' </summary>
    SaveAndNew = 0
    SaveOnly = 1
    SaveAndClose = 2
    SaveClosingForm = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    Save = SaveOnly
    Ulozene = SaveOnly
    Saved = SaveOnly
    Insert = SaveOnly
    Ulozenie = SaveOnly
    save_ = SaveOnly
    Existing = SaveOnly
    Close = SaveAndClose
End Enum
