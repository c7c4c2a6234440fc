' Picks an employee group, each member carrying a DescriptionAttribute text for display; Všetci is
' zero and therefore the default value.
Imports System.ComponentModel

Namespace EcoSun.Win.Pam
Public Enum enumSkupinaZamestnancov
    <Description("Všetci zamestnanci")> Všetci = 0
    <Description("Dohody")> Dohody = 1
    <Description("Zamestnanci")> Zamestnanci = 2
    <Description("Zamestnanci na skrátený čas")> Zamestnanci_skrátený_čas = 3
End Enum
End Namespace
