''' <summary>
''' Conversion result: none 0, errors -1, OK 1; negative means failure.
''' </summary>
Public Enum eKonverziaStav
    <DescriptionEN("None")>
    Žiadny = 0
    <DescriptionEN("Errors")>
    Chyby = -1
    OK = 1
End Enum
