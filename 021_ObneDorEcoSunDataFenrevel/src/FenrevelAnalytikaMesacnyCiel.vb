' Holds one monthly target for a period, source and group, with a composite matching key and a
' margin that falls back to revenue minus costs; Over throws ArgumentException for invalid input.
Option Strict On
Imports System.Globalization

Public Class FenrevelAnalytikaMesacnyCiel
    Public Property Obdobie As Date
    Public Property Zdroj As FenrevelAnalytikaZdroj
    Public Property Skupina As FenrevelAnalytikaPlanSkupina
    Public Property Rozsah As String = String.Empty
    Public Property Identita As String
    Public Property Nazov As String
    Public Property Oid As Guid
    Public Property ProduktKluc As String
    Public Property MJ As String
    Public Property Trzby As Decimal?
    Public Property Marza As Decimal?
    Public Property Naklady As Decimal?

    Public ReadOnly Property Kluc As String
        Get
            ' Joins the period as six digits of year and month, the numeric source and group, the
            ' identity and the scope with pipes; a null Identita adds an empty segment.
            Return Obdobie.ToString("yyyyMM", CultureInfo.InvariantCulture) &
                   "|" & CInt(Zdroj).ToString &
                   "|" & CInt(Skupina).ToString &
                   "|" & Identita &
                   "|" & Rozsah
        End Get
    End Property

    Public ReadOnly Property EfektivnaMarza As Decimal?
        Get
            If Marza.HasValue Then Return Marza
            ' An explicit Marza wins; otherwise revenue 100 and costs 130 give -30, and if either
            ' is missing the result is Nothing.
            If Trzby.HasValue AndAlso Naklady.HasValue Then Return Trzby.Value - Naklady.Value
            Return Nothing
        End Get
    End Property
    Public Sub Over()
        ' The period must be the first day of a month after 1900, the identity must not be blank,
        ' and the group must be a defined enum value.
        If Obdobie.Year <= 1900 OrElse Obdobie.Day <> 1 OrElse String.IsNullOrWhiteSpace(Identita) OrElse Not [Enum].IsDefined(GetType(FenrevelAnalytikaPlanSkupina), Skupina) Then Throw New ArgumentException("Neplatné obdobie / identita mesačného cieľa.")
        If Not {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Shop, FenrevelAnalytikaZdroj.Uctovnictvo}.Contains(Zdroj) OrElse (Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo AndAlso Skupina = FenrevelAnalytikaPlanSkupina.Produkt) Then Throw New ArgumentException("Mesačné ciele používajú predaj FENREVEL / SHOP alebo PU po firme, HS či zákazke; PU sa nepriraďuje produktom.")
        If (Trzby.HasValue AndAlso Trzby.Value < 0D) OrElse (Naklady.HasValue AndAlso Naklady.Value < 0D) Then Throw New ArgumentException("Ciele tržieb / výnosov a nákladov zadajte nezáporné; výsledok môže byť aj záporný.")
    End Sub
End Class
