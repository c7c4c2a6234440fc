''' <summary>
''' Vozidlo is 0, so it is the default of an unset transport mode.
''' </summary>
Public Enum eTypVypocetDoprava
    Vozidlo = 0
    Peso = 1
End Enum
