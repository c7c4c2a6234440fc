''' <summary>
''' Validation result: none 0, errors -1, OK 1, matching eKonverziaStav.
''' </summary>
Public Enum eValidaciaStav
    Žiadny = 0
    Chyby = -1
    OK = 1
End Enum
