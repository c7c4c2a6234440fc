' Written from its callers (014 main window, menus and the yearly transition window FormRocna): the name and the
' date range of the business year that follows a given one, for calendar and shifted (non-calendar) years.

''' <summary> Navigation to the following business year. </summary>
Public Module UctovnyRokNavigacia

    ''' <summary>
    ''' The name of the year after pRok: the name of the year in pRoky that starts the day after pRok ends; when
    ''' that year does not exist yet, pRok's name with each four-digit year number raised by one ("2024/2025" gives
    ''' "2025/2026"). Nothing when pRok is Nothing or its name holds no year number.
    ''' </summary>
    Public Function DajNazovNasledujucehoRoka(ByVal pRoky As ROTDict, ByVal pRok As AppRok) As String
        If pRok Is Nothing Then Return Nothing
        Dim nasledujuci As AppRok = pRoky?.NasledujuciRok(pRok)
        If nasledujuci IsNot Nothing Then Return nasledujuci.Rok
        If String.IsNullOrEmpty(pRok.Rok) Then Return Nothing
        Dim nazov As String = Text.RegularExpressions.Regex.Replace(pRok.Rok, "(?<!\d)\d{4}(?!\d)", Function(m) (CInt(m.Value) + 1).ToString())
        If nazov = pRok.Rok Then Return Nothing
        Return nazov
    End Function

    ''' <summary>
    ''' The range of the year after pRok: from the day after pRok ends, as many months as pRok has periods. False
    ''' (and both dates MinValue) when pRok is Nothing or has no start.
    ''' </summary>
    Public Function TryDajRozsahNasledujucehoRoka(ByVal pRok As AppRok, ByRef pOd As Date, ByRef pDo As Date) As Boolean
        pOd = Date.MinValue
        pDo = Date.MinValue
        If pRok Is Nothing OrElse pRok.RokuZaciatok = Date.MinValue Then Return False
        pOd = pRok.RokuKoniec.Date.AddDays(1)
        pDo = pOd.AddMonths(Math.Max(pRok.PocetObdobi, 1)).AddDays(-1)
        Return True
    End Function
End Module
