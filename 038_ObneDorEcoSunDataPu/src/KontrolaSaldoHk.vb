' Shared helpers that turn a date into a period number of an AppRok year, select accounts with the
' Saldokontny flag whose number fits a mask list, build DataTables from a field spec string, and
' map check flags to a status label.
Partial Public Class KontrolaSaldoHk

  ''' <summary>
  ''' Returns -1 for a default date or one the year cannot place, 0 before the year starts,
  ''' PocetObdobi + 1 after it ends; with 12 periods, a date past year end gives 13.
  ''' </summary>
  Public Shared Function CisloObdobia(rok As Fw.Base.AppRok, datum As Date) As Integer
    Dim d As Integer
    If datum = Nothing Then
      Return -1
    ElseIf datum.Date < rok.RokuZaciatok.Date Then
      Return 0
    ElseIf datum.Date > rok.RokuKoniec.Date Then
      Return rok.PocetObdobi + 1
    ElseIf rok.TryObdobieZDatumu(datum, d) Then
      Return d
    Else
      Return -1
    End If
  End Function

  Public Shared Function VybranyUcet(ucet As Ucet, maska As String) As Boolean
    If ucet Is Nothing OrElse Not ucet.Saldokontny Then Return False
    Return ZodpovedaMaske(ucet.Cislo, maska)
  End Function

  Private Shared Function ZodpovedaMaske(cislo As String, maska As String) As Boolean
    Dim matcher As New AccountMaskMatcher()
    matcher.Pattern = cislo
    ' A blank mask falls back to "*"; masks split on ";" or ",", so "5*;6*" gives two masks and
    ' any one match is enough.
    Dim maskaSafe As String = If(String.IsNullOrWhiteSpace(maska), "*", maska)
    Dim masky As String() = maskaSafe.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
    Return masky.Any(AddressOf matcher.MatchesMask)
  End Function

  Private Shared Function Tabulka(nazov As String, fields As String) As DataTable

    Dim result As New DataTable(nazov)
    For Each f As String In fields.Split(";"c)
      Dim a As String() = f.Split(":"c)
      ' Each field is "name" or "name:code"; no code gives String, D Decimal, I Integer, G Guid,
      ' any other code Boolean, so "Suma:D" adds a Decimal column.
      Dim t As Type =
       If(a.Length = 1, GetType(String),
       If(a(1) = "D", GetType(Decimal),
       If(a(1) = "I", GetType(Integer),
       If(a(1) = "G", GetType(Guid),
       GetType(Boolean)))))
      result.Columns.Add(a(0), t)
    Next
    Return result

  End Function

  ''' <summary>
  ''' Check order sets precedence: a difference outranks an unverified flag, which outranks
  ''' tolerance.
  ''' </summary>
  Private Shared Function Stav(rozdiel As Boolean, vTolerancii As Boolean, neoverene As Boolean) As String
    If rozdiel Then Return "Rozdiel"
    If neoverene Then Return "Preveriť"
    If vTolerancii Then Return "V tolerancii"
    Return "Súhlasí"
  End Function

  Private Shared Function Obdobie(p As Pohyb, param As Parametre) As Integer
    ' PodlaDatumu chooses the date-based period over the stored one.
    Return If(param.PodlaDatumu, p.ObdobieDatum, p.Obdobie)
  End Function

End Class
