' Monthly (10) or annual (20) tax type, with display descriptions.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum EnumTypDane
    <Description("Mesačná")> Mesačná = 10
    <Description("Ročná")> Ročná = 20
End Enum
End Namespace
