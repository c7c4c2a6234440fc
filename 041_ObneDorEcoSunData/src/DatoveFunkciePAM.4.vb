' Shared helpers for the payroll and absence code, none of which touch instance state.
' MaskaSymbolov and the absence builder lean on NovyDatum, which clamps month and day so a new
' Date never fails on an out-of-range day. The lookups and DoplnUcetDoNastaveniaPAM read or write
' persisted objects through a UnitOfWorkEcoSun. The absence builder uses the unit of work the
' caller passes in, while DoplnUcetDoNastaveniaPAM opens and commits its own.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Eco.Ext
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable

    ''' <summary>
    ''' Builds a symbol string from a mask, either from today's date or from the application's
    ''' current period (ROT.Obdobie) and year (ROT.AppRok.Rok). A numeric in_Symbol skips the mask
    ''' step and is kept as given, apart from trimming and padding. Padding only lengthens the
    ''' result and never cuts it.
    ''' </summary>
    Public Shared Function MaskaSymbolov(in_AplikaciaData As AplikaciaDataEcosun, in_Symbol As String, in_Trimuj As Boolean, in_PocetZnakov As Integer) As String
        Dim Symbol As String
        Dim povodnystr As String
        Dim upperstr As String
        povodnystr = in_Symbol
        Symbol = in_Symbol
        ' When the input is empty, it is zero-padded when a width is set and then passed through
        ' Retazce.IbaCisla. The mask step is never reached.
        If String.IsNullOrEmpty(povodnystr) Then
            If (in_PocetZnakov <> 0) Then
                Return Retazce.IbaCisla(If(povodnystr, String.Empty).Trim.PadLeft(in_PocetZnakov, "0"))
            Else
                Return Retazce.IbaCisla(povodnystr)
            End If
        End If
        If Not IsNumeric(in_Symbol) Then
            upperstr = in_Symbol.ToUpper.Trim
            ' The mask is matched after upper-casing and trimming. Any mask that is not listed
            ' falls to Case Else, which gives the same two-digit-year-plus-period result as
            ' "RRMM".
            Select Case (upperstr)
                Case "RRRRMMDD"
                    Symbol = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0")
                Case "DDMMRRRR", "DATUM"
                    Symbol = Now.Day.ToString.PadLeft(2, "0") & Now.Month.ToString.PadLeft(2, "0") & Now.Year.ToString
                Case "DDMMRR"
                    Symbol = Now.Day.ToString.PadLeft(2, "0") & Now.Month.ToString.PadLeft(2, "0") & Microsoft.VisualBasic.Right(Now.Year.ToString, 2)
                Case "DDMM"
                    ' "DDMM" mixes today's day with the application period rather than today's
                    ' month.
                    Symbol = Now.Day.ToString.PadLeft(2, "0") & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")
                Case "MMRR"
                    Symbol = in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") & Microsoft.VisualBasic.Right(in_AplikaciaData.ROT.AppRok.Rok, 2)
                Case "MMRRRR"
                    Symbol = in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") & in_AplikaciaData.ROT.AppRok.Rok
                Case "RRRRMM"
                    Symbol = in_AplikaciaData.ROT.AppRok.Rok & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")
                Case "RRMM"
                    Symbol = Microsoft.VisualBasic.Right(in_AplikaciaData.ROT.AppRok.Rok, 2) & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")
                ' The quarter comes from the period with Ceiling(Obdobie / 3). For example, period
                ' 7 gives 3, which becomes "03" in the QQ forms and "3" in the Q forms.
                Case "QQRR"
                    Symbol = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim.PadLeft(2, "0") & Microsoft.VisualBasic.Right(in_AplikaciaData.ROT.AppRok.Rok, 2)
                Case "QRR"
                    Symbol = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim & Microsoft.VisualBasic.Right(in_AplikaciaData.ROT.AppRok.Rok, 2)
                Case "QQRRRR"
                    Symbol = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim.PadLeft(2, "0") & in_AplikaciaData.ROT.AppRok.Rok
                Case "QRRRR"
                    Symbol = (Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3)).ToString.Trim & in_AplikaciaData.ROT.AppRok.Rok
                Case Else
                    Symbol = (Microsoft.VisualBasic.Right(in_AplikaciaData.ROT.AppRok.Rok, 2) & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
            End Select
        End If
        If in_Trimuj Then
            Symbol = Symbol.Trim
        End If
        If (in_PocetZnakov <> 0) Then
            Symbol = Symbol.PadLeft(in_PocetZnakov, "0")
        End If
        Return Symbol
    End Function

    ''' <summary>
    ''' Clamps the month to 1..12 and then the day to 1..the length of that month. For example,
    ''' month 14 with day 31 becomes month 12, day 31, and February with day 30 becomes its last
    ''' day. The year is not clamped, so an invalid year still throws.
    ''' </summary>
    Public Shared Function NovyDatum(lRok As Integer, lMesiac As Integer, lDen As Integer) As Date
        If lMesiac < 1 Then
            lMesiac = 1
        End If
        If lMesiac > 12 Then
            lMesiac = 12
        End If
        Dim Pocet As Integer = Date.DaysInMonth(lRok, lMesiac)

        If lDen < 1 Then
            lDen = 1
        End If
        If lDen > Pocet Then
            lDen = Pocet
        End If

        Return New Date(lRok, lMesiac, lDen)
    End Function

    ''' <summary>
    ''' Creates a new absence in the caller's unit of work. It stores the absence in the ByRef
    ''' lNovaNepritomnost and also returns that same object. lTextPoznamky is written only when a
    ''' day falls back to a default, so otherwise it keeps the caller's value.
    ''' </summary>
    Public Shared Function GetLMzdovaPolozkaOdchylka(impuow As UnitOfWorkEcoSun,
                                  lAktulanyRok As Integer,
                                  lAktualnyMesiac As Integer,
                                  lDruhNepritomnosti As enumDruhNepritomnosti,
                                  lHodnota1 As Decimal,
                                  lHodnota2 As Decimal,
                                  lPracovnyPomer As tPamPracovnyPomer,
                                  ByRef lNovaNepritomnost As tPamNepritomnost,
                                  lPopis As String,
                                  ByRef lTextPoznamky As String,
                   Optional lHodinova As Boolean = False) As tPamNepritomnost

        lNovaNepritomnost = New tPamNepritomnost(impuow) With {
            .PracPomer = lPracovnyPomer,
            .DruhNepritomnosti = lDruhNepritomnosti,
            .ImportWinPAM = True}

        ' In the hourly case, lHodnota1 is the hour count and lHodnota2 is the single day. The
        ' absence starts and ends on that same date.
        If lHodinova Then
            lNovaNepritomnost.PocetHodin = lHodnota1

            lNovaNepritomnost.HodinovaNepritomnost = lHodinova

            ' A day above 31 falls back to the 1st and leaves a note. A day below 1 is also moved
            ' to the 1st, but by NovyDatum, so no note is written.
            If lHodnota2 > 31 Then
                lNovaNepritomnost.ObdobieOd = NovyDatum(lAktulanyRok, lAktualnyMesiac, 1)
                lTextPoznamky = $"Skontrolujte a opravte začiatok neprítomnosti zamestnanca {lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie} na pracovnom pomere č. {lPracovnyPomer.Cislo} - {lPopis}"
            Else
                lNovaNepritomnost.ObdobieOd = NovyDatum(lAktulanyRok, lAktualnyMesiac, lHodnota2)
            End If

            lNovaNepritomnost.ObdobieDo = lNovaNepritomnost.ObdobieOd
        Else
            ' In the day-range case, lHodnota1 is the first day and lHodnota2 is the last day.
            ' Days 29 to 31 in a shorter month are clamped by NovyDatum.
            If lHodnota1 > 0 And lHodnota1 < 32 Then
                lNovaNepritomnost.ObdobieOd = NovyDatum(lAktulanyRok, lAktualnyMesiac, lHodnota1)
            Else
                lNovaNepritomnost.ObdobieOd = NovyDatum(lAktulanyRok, lAktualnyMesiac, 1)
                lTextPoznamky = $"Skontrolujte a opravte začiatok neprítomnosti zamestnanca {lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie} na pracovnom pomere č. {lPracovnyPomer.Cislo} - {lPopis}"
            End If

            If lHodnota2 > 0 And lHodnota2 < 32 Then
                lNovaNepritomnost.ObdobieDo = NovyDatum(lAktulanyRok, lAktualnyMesiac, lHodnota2)
            Else
                ' The last day of the month is found as the 1st plus one month minus one day. When
                ' both ends are invalid, this end-of-absence note replaces the start note.
                lNovaNepritomnost.ObdobieDo = NovyDatum(lAktulanyRok, lAktualnyMesiac, 1).AddMonths(1).AddDays(-1)
                lTextPoznamky = $"Skontrolujte a opravte koniec neprítomnosti zamestnanca {lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie} na pracovnom pomere č. {lPracovnyPomer.Cislo} - {lPopis}"
            End If
        End If

        lNovaNepritomnost.Popis = lPopis

        Return lNovaNepritomnost
    End Function

    ''' <summary>
    ''' Returns the short label for the employment kind. Any kind not listed returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function SkratkaDruhuPracPomeru(lEnumDruhPracovnehoPomeru As enumDruhPracovnehoPomeru) As String
        Select Case lEnumDruhPracovnehoPomeru
            Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                Return "MES"
            Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                Return "HOD"
            Case enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
                Return "JED"
            Case enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                Return "DoVP"
            Case enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                Return "DoPP"
            Case enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                Return "DoBČ"
            Case enumDruhPracovnehoPomeru.Odborný_výcvik
                Return "OV"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Looks up the wage-item definition by exact Kod in the given unit of work. It returns the
    ''' trimmed name, or "Neexistuje" when no match is found.
    ''' </summary>
    Public Shared Function DajNazovMzdovejPolozky(in_UOW As UnitOfWorkEcoSun, in_Kod As String) As String
        Dim nazov As String = "Neexistuje"
        Dim polozka As tDefiniciaMzdovaPolozka = in_UOW.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDefiniciaMzdovaPolozka.Kod)), in_Kod))
        If polozka IsNot Nothing Then
            nazov = polozka.Nazov.Trim
        End If

        Return nazov
    End Function
    ''' <summary>
    ''' Counts the fewest whole months that must be added to lZaciatok to reach or pass lKoniec. For
    ''' example, from the 15th of one month to the 10th of the month two later, one month falls
    ''' short and two months pass it, so the result is 2. An end on or shortly before the start
    ''' gives 1. An end a year or more earlier leaves the loop empty and gives 0.
    ''' </summary>
    Public Shared Function DajPocetMesiacov(lZaciatok As Date, lKoniec As Date) As Integer
        Dim Pocet As Integer = 0
        Dim lDatum As Date = lZaciatok

        For iI As Integer = 1 To (lKoniec.Year - lZaciatok.Year) * 12 + 12
            lDatum = lZaciatok.AddMonths(iI)
            If lDatum >= lKoniec Then
                Pocet = iI
                Exit For
            End If
        Next
        Return Pocet
    End Function

    ''' <summary>
    ''' Sets the account used for reports in the global payroll settings of the current application
    ''' month and year. It opens and commits its own unit of work. If the account or the settings
    ''' row is not found, nothing is changed. in_AplikaciaData is never reassigned.
    ''' </summary>
    Public Shared Sub DoplnUcetDoNastaveniaPAM(in_OidUctu As Guid, ByRef in_AplikaciaData As AplikaciaData)
        Using uow = New UnitOfWorkEcoSun(in_AplikaciaData)
            Dim ucet = CType(uow.FindObject(GetType(tBankovyUcet), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUcet.Oid)), in_OidUctu)), tBankovyUcet)
            If ucet IsNot Nothing Then
                Dim nastavenia = CType(uow.FindObject(GetType(tNastaveniaPamGlobal), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tNastaveniaPamGlobal.Mesiac), NameOf(tNastaveniaPamGlobal.Rok)), uow.AplikaciaData.ROT.Obdobie, uow.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tNastaveniaPamGlobal)
                If nastavenia IsNot Nothing Then
                    nastavenia.PamUcetNaVykazy = ucet
                    uow.CommitChanges()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Select Case takes the first matching branch, so every month maps to a quarter. Values below
    ''' 4, including 0 and negatives, give 1, and values above 9, including 13 and up, give 4.
    ''' </summary>
    Public Shared Function DajKvartal(in_mesiac As Integer) As Integer
        Dim lnKvartal As Integer = 0

        Select Case in_mesiac
            Case < 4
                lnKvartal = 1
            Case < 7
                lnKvartal = 2
            Case < 10
                lnKvartal = 3
            Case > 9
                lnKvartal = 4
        End Select

        Return lnKvartal
    End Function

End Class
