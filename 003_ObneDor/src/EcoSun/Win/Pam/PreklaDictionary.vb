' Bundles string fields Kod, Nazov, Preklad and integer Poradie into one assembly-private value
' type.
Namespace EcoSun.Win.Pam
Friend Structure PreklaDictionary
    Public Kod As String
    Public Nazov As String
    Public Poradie As Integer
    Public Preklad As String
End Structure

End Namespace
