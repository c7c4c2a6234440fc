''' <summary>
''' Odoslat is 0, so an unset value means send rather than only show.
''' </summary>
Public Enum eMailyCoRobit
    Odoslat = 0
    IbaZobrazit = 1
End Enum
