''' <summary>
''' Implicit values, so Zakázaná is 0 and is the default of an unset variable.
''' </summary>
Public Enum eInicializaciaRoka
    Zakázaná
    Vyžadovaná
    Povolená
    ' Name part 029 (ObneDor.Fw.Data) uses: no initialization of the year.
    Ziadna = 3
End Enum
