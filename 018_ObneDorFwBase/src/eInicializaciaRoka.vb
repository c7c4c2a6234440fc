''' <summary>
''' Implicit values, so Zakázaná is 0 and is the default of an unset variable.
''' </summary>
Public Enum eInicializaciaRoka
    Zakázaná
    Vyžadovaná
    Povolená
End Enum
