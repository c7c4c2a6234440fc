''' <summary>
''' Weekdays: Monday to Saturday are 11–16, Sunday 10, unspecified 0.
''' </summary>
Public Enum enumDniVTyzdni
    Neurčený = 0
    Pondelok = 11
    Utorok = 12
    Streda = 13
    Štvrtok = 14
    Piatok = 15
    Sobota = 16
    Nedeľa = 10
End Enum
