''' <summary>
''' Odoslat is 0, so an unset value means send rather than only show.
''' </summary>
Public Enum eMailyCoRobit
    Odoslat = 0
    IbaZobrazit = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Display = 1000
End Enum
