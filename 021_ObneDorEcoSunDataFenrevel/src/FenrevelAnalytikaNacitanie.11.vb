''' <summary>
''' Holds two data types: a financial account record with an ID, name, start date and an optional
''' balance, and a cash-flow scenario whose settings Over checks, throwing ArgumentException when
''' any is out of range.
''' </summary>
Public Class FenrevelAnalytikaFinancnyUcet

    Public Property Oid As Guid
    Public Property Nazov As String
    Public Property Zaciatok As DateTime
    Public Property Stav As Decimal?

End Class

Public Class FenrevelAnalytikaPenaznyScenar

    Public Property PociatocnyStav As Decimal?
    Public Property DniInkasaPoSplatnosti As Integer?
    Public Property OneskorenieInkasa As Integer
    Public Property OneskoreniePlatieb As Integer
    Public Property IneMesacnePrijmy As Decimal
    Public Property IneMesacneVydavky As Decimal

    Public Sub Over()
        ' AndAlso binds tighter than OrElse, so a null DniInkasaPoSplatnosti passes and only a set
        ' value must be 1–365; both delays allow 0–365, so 366 fails.
        If Not (0 <= OneskorenieInkasa AndAlso OneskorenieInkasa <= 365) OrElse
           Not (0 <= OneskoreniePlatieb AndAlso OneskoreniePlatieb <= 365) OrElse
           DniInkasaPoSplatnosti.HasValue AndAlso (DniInkasaPoSplatnosti.Value < 1 OrElse DniInkasaPoSplatnosti.Value > 365) Then
            Throw New ArgumentException("Posun platieb zadajte od 0 do 365 dní; inkaso omeškaných pohľadávok od 1 do 365 dní.")
        End If
        ' Zero passes; only negative amounts throw.
        If IneMesacnePrijmy < 0 OrElse IneMesacneVydavky < 0 Then
            Throw New ArgumentException("Ostatné mesačné príjmy a výdavky zadajte kladné.")
        End If
    End Sub

End Class
