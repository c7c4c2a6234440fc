' Allowed (1) or forbidden (2), with 0 following the global setting.
Imports System.ComponentModel

Public Enum eSkladPovolit
    <Description("Podľa globálneho nastavenia")>
    PodlaGlobalnehoNastavenia = 0
    Povolené = 1
    Zakázané = 2
End Enum
