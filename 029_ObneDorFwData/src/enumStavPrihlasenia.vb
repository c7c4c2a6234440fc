''' <summary>
''' Login state: logged in 0, the default, or logged out 1.
''' </summary>
Public Enum enumStavPrihlasenia
    Prihlaseny = 0
    Odhlaseny = 1
End Enum
