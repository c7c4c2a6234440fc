' Groups two decimal amounts, Stary and Novy, with an integer MaNarok, without any behaviour.
Namespace EcoSun.Data.Pam
Public Structure NarokDB
    Public Property Stary As Decimal
    Property Novy As Decimal
    Property MaNarok As Integer
End Structure
End Namespace
