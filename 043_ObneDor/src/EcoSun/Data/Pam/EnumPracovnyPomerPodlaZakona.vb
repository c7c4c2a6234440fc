' Legal basis of an employment relation, shown through Description text; values 1, 10, 20, 30
' leave gaps between members.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum EnumPracovnyPomerPodlaZakona
    <Description("Podľa zakona 311")> Podľa_zakona_311 = 1
    <Description("Podľa zakona 312")> Podľa_zakona_312 = 10
    <Description("Podľa zakona 553")> Podľa_zakona_553 = 20
    <Description("Podľa zákonníka práce")> Podľa_zákonníka_práce = 30
End Enum
End Namespace
