' Holds one tPamPracovnyPomer value alongside six Decimal amounts, with no logic or validation.
Namespace EcoSun.Win.Pam

''' <summary>
''' As a Structure, assignment copies every property, and a new instance starts with default values.
''' </summary>
Public Structure DovolenkaMinRok
    Public Property PracPomer As ObneDor.EcoSun.Data.tPamPracovnyPomer
    Public Property ZostatokDovolenky As Decimal
    Public Property PriemerNaNahradu As Decimal
    Public Property UvazokHodin As Decimal
    Public Property Hodnota As Decimal
    Public Property PercentoZdravotne As Decimal
    Public Property PercentoSocialne As Decimal
End Structure

End Namespace
