' Report types carry DescriptionAttribute labels; values run 10, 30, 35, 40, 50, so the default
' zero matches no member.
Imports System.ComponentModel

Namespace EcoSun.Win.Pam
Public Enum enumTypPersonalnejStatistiky
    <Description("Stavebné podniky (491)")> Stavebna_491 = 10
    <Description("Práca/A 2-04")> PracaA_2_04 = 30
    <Description("Práca/B 2-04")> PracaB_2_04 = 35
    <Description("Ročný výkaz (ÚNP 1-01)")> UNP_1_01 = 40
    <Description("Projekt: Prvá pomoc")> PrvaPomoc = 50
End Enum

End Namespace
