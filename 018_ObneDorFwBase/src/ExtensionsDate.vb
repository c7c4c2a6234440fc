Imports System.Runtime.CompilerServices


Public Module ExtensionsDate

    ''' <summary>
    ''' Only Date.MinValue at midnight counts as empty, because Nothing for a Date is its
    ''' default value; any time part makes the date non-empty.
    ''' </summary>
    <Extension>
    Public Function IsEmpty(Datum As Date) As Boolean
        Return Datum = Nothing
    End Function

    ''' <summary>
    ''' negacia funkcie IsEmpty
    ''' </summary>
    <Extension>
    Public Function IsNotEmpty(Datum As Date) As Boolean
        Return IsEmpty(Datum) = False
    End Function

    ''' <summary>
    ''' Ak datum je prázdne, nastaví ho na pozadovanu hodnotu.
    ''' Pouziva sa kvôli tomu, aby sa rozpozaval, chcem prazdne datum, alebo konkretny datum
    ''' </summary>
    <Extension>
    Public Sub IfEmpty(ByRef Datum As Date, HodnotaAkPrazdne As Date)
        ' Because Datum is ByRef, this must be called on a variable or field, and the caller's
        ' value is replaced in place.
        If IsEmpty(Datum) Then Datum = HodnotaAkPrazdne
    End Sub


    ''' <summary>
    ''' vráti posledný deň v mesiaci
    ''' </summary>
    <Extension>
    Public Function DajPoslednyDenVMesiaci(rok As Integer, mesiac As Integer) As Integer
        Dim Res As Integer
        ' Throws for a month outside 1 to 12; February gives 29 in leap years and 28
        ' otherwise.
        Res = DateTime.DaysInMonth(rok, mesiac)
        Return Res
    End Function

    ''' <summary>
    ''' vráti posledný deň v mesiaci
    ''' </summary>
    <Extension>
    Public Function DajDatumKdeDenJePoslednyDenVMesiaci(datum As Date) As Date
        Dim Res As Date
        Dim den As Integer
        den = DateTime.DaysInMonth(datum.Year, datum.Month)
        ' The time part is dropped, so the result is always midnight of the month's last day.
        Res = New Date(datum.Year, datum.Month, den)
        Return Res
    End Function

    ''' <summary>
    ''' Vráti true v prípade, že daný dátum je posledným dňom v mesiaci
    ''' </summary>
    <Extension>
    Public Function JePoslednyDenVMesiaci(datum As Date) As Boolean
        Return datum.Day = DateTime.DaysInMonth(datum.Year, datum.Month)
    End Function

    ''' <summary>
    ''' vráti prvý deň v týždni ku zadanému dátumu
    ''' </summary>
    <Extension>
    Public Function DajPrvyDenTyzdna(datum As Date) As Date
        ' DayOfWeek counts Sunday as 0, so a Wednesday (3) moves back 2 days to Monday.
        Return datum.AddDays(-datum.DayOfWeek + DayOfWeek.Monday)
    End Function

    ''' <summary>
    ''' vráti posledný deň v týždni ku zadanému dátumu
    ''' </summary>
    <Extension>
    Public Function DajPoslednyDenTyzdna(datum As Date) As Date
        ' A Wednesday (3) moves forward 4 days to Sunday.
        Return datum.AddDays(7 - datum.DayOfWeek)
    End Function

    ''' <summary>
    ''' vráti string vyjadrujúci daný týždeň
    ''' </summary>
    <Extension>
    Public Function DajTyzden(datum As Date) As String
        Dim zaciatok As Date
        Dim koniec As Date
        zaciatok = datum.DajPrvyDenTyzdna
        koniec = datum.DajPoslednyDenTyzdna
        ' Only the end date carries the year, as in "dd.MM. - dd.MM.yyyy".
        Return $"{zaciatok.ToString("dd.MM.")} - {koniec.ToString("dd.MM.yyyy")}"
    End Function

    ''' <summary>
    ''' Vráti true, ak v daný deň sa nachádza výročie. Ak daný deň je v pôvodný zadaný deň zníženého o hodnotu 
    ''' Napríklad, ak sa jedná o sviatok, výročie miesto v daný deň vráti späť o hodnotu a zo sviatku robí pracovný deň.
    ''' </summary>
    <Extension>
    Public Function JeVyrocie(DatumVyrocia As Date, PocetDni As Integer) As Boolean
        ' Depends on the local clock, so the answer changes at local midnight.
        Return JeVyrocie_Core(Now.Date, DatumVyrocia.Date, PocetDni)
    End Function

    ''' <summary>
    ''' Vráti true, ak v daný deň sa nachádza výročie. Ak daný deň je v pôvodný zadaný deň zníženého o hodnotu 
    ''' Napríklad, ak sa jedná o sviatok, výročie miesto v daný deň vráti späť o hodnotu a zo sviatku robí pracovný deň.
    ''' </summary>
    ''' <param name="PocetDni">Vstupný deň je ovplyvňovaný týmto číslom (pre posun - napríklad výročie situuje o ten počet dní skôr)</param>
    Private Function JeVyrocie_Core(Datum As Date, DatumVyrocia As Date, PocetDni As Integer) As Boolean

        Dim vstupnyDen As Date
        Dim denVyrocia As Date

        ' The accepted window runs from PocetDni days before Datum up to Datum inclusive; a
        ' negative PocetDni makes the window empty and the result False.
        vstupnyDen = Datum.AddDays(-1 * PocetDni)

        ' A 29 February anniversary falls on 28 February in non-leap years.
        If DatumVyrocia.Month = 2 AndAlso
           DatumVyrocia.Day = 29 AndAlso
           Not Date.IsLeapYear(Datum.Year) Then
            denVyrocia = New Date(Datum.Year, 2, 28)
        Else
            denVyrocia = New Date(Datum.Year, DatumVyrocia.Month, DatumVyrocia.Day)
        End If

        ' Moves the anniversary by at most one year toward the window, so windows across a
        ' year boundary still match. Example: anniversary 31 December, Datum 2 January,
        ' PocetDni 3 gives a window from 30 December, and the previous year's 31 December
        ' matches.
        If denVyrocia < vstupnyDen Then
            denVyrocia = denVyrocia.AddYears(1)
        ElseIf denVyrocia > Datum Then
            denVyrocia = denVyrocia.AddYears(-1)
        End If

        Return denVyrocia >= vstupnyDen AndAlso denVyrocia <= Datum
    End Function
End Module
