' Optional deduction kinds: loans, savings, insurance, agreement, other, valued 4–6, 8, 9.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumDruhZrazkyNepovinne
    <Description("Pôžičky")> Pôžičky = 4
    <Description("Sporenie")> Sporenie = 5
    <Description("Poistky")> Poistky = 6
    <Description("Dohoda")> Dohoda = 8
    <Description("Ostatné")> Ostatné = 9
End Enum
End Namespace
