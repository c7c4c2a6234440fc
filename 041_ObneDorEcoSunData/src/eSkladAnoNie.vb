' Yes (1) or no (2), with 0 deferring to the global setting.
Imports System.ComponentModel

Public Enum eSkladAnoNie
    <Description("Podľa globálneho nastavenia")>
    PodlaGlobalnehoNastavenia = 0
    Áno = 1
    Nie = 2
End Enum
