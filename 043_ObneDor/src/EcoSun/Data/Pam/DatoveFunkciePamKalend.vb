' Shared helpers for the PAM data classes: they turn mask symbols into digit strings, build
' calendar dates, create absence records from imported day numbers, and do small lookups.
' NovyDatum is the common date builder. GetLMzdovaPolozkaOdchylka relies on its day clamping to
' turn imported day values into absence start and end dates. MaskaSymbolov and
' DoplnUcetDoNastaveniaPAM both read the current month from ROT.Obdobie and the year from
' ROT.AppRok.Rok of the application data. Lookups use parameterized XPO criteria on a unit of
' work; only DoplnUcetDoNastaveniaPAM opens and commits its own, while GetLMzdovaPolozkaOdchylka
' leaves saving to the caller.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Data.Pam
Partial Public Class DatoveFunkciePAM
    Implements IDisposable
    ' Pomocna funkcia pre doplnanie nul prip. rou k reazcu podla maskov symbolov
    Public Shared Function MaskaSymbolov(in_AplikaciaData As AplikaciaDataEcosun,
                        in_Symbol As String,
                        in_Trimuj As Boolean,
                        in_PocetZnakov As Integer) As String

        ' Numeric symbols pass through unchanged, and any non-numeric text is replaced by a mask
        ' value. The result is then optionally trimmed and left-padded with zeros; PadLeft never
        ' shortens, so a value longer than in_PocetZnakov is returned whole.
        Dim viMaskaSymbolov As String

        viMaskaSymbolov = in_Symbol

        ' For an empty symbol the padding is applied before IbaCisla, and its result is returned
        ' directly, skipping the trim and pad steps at the end.
        If String.IsNullOrEmpty(viMaskaSymbolov) Then

            ' Prazdny symbol vratime bez masky, prip. doplneny nulami
            If in_PocetZnakov = 0 Then
                Return ObneDor.Fw.Base.Retazce.IbaCisla(viMaskaSymbolov)
            Else
                Return ObneDor.Fw.Base.Retazce.IbaCisla(viMaskaSymbolov.Trim.PadLeft(in_PocetZnakov, "0"c))
            End If

        Else
            ' Len ak sa nejedna o symbol v tvare cisla tak prip. menime

            If Not IsNumeric(in_Symbol) Then

                ' Spracovanie maskotnych symbolov

                Select Case in_Symbol.ToUpper.Trim

                    ' Date masks use the machine clock (Now), while the period masks below use
                    ' ROT.Obdobie as the month and ROT.AppRok.Rok as the year.
                    Case "RRRRMMDD"     ' aktualny datum
                        viMaskaSymbolov = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0")

                    Case "DDMMRRRR", "DATUM"    ' aktualny datum
                        viMaskaSymbolov = Now.Day.ToString.PadLeft(2, "0") & Now.Month.ToString.PadLeft(2, "0") & Now.Year.ToString

                    Case "DDMMRR"   ' aktualny datum skrateny
                        viMaskaSymbolov = Now.Day.ToString.PadLeft(2, "0") & Now.Month.ToString.PadLeft(2, "0") & Right(Now.Year.ToString, 2)

                    ' DDMM combines today's day with the period month, not with today's month.
                    Case "DDMM"     ' aktualny den a mesiac obdobia
                        viMaskaSymbolov = Now.Day.ToString.PadLeft(2, "0") & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")

                    Case "MMRR"     ' aktualny mesiac rok
                        viMaskaSymbolov = in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") & Right(in_AplikaciaData.ROT.AppRok.Rok, 2)

                    Case "MMRRRR"   ' aktualny mesiac rok
                        viMaskaSymbolov = in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") & in_AplikaciaData.ROT.AppRok.Rok

                    Case "RRRRMM"
                        viMaskaSymbolov = in_AplikaciaData.ROT.AppRok.Rok & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")

                    Case "RRMM"     ' aktualny mesiac rok
                        viMaskaSymbolov = Right(in_AplikaciaData.ROT.AppRok.Rok, 2) & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")

                    ' The quarter is the period month divided by three and rounded up: for Obdobie
                    ' 5, 5/3 is about 1.67, giving 2, so QQRR yields "02" and QRR yields "2", each
                    ' followed by the year digits.
                    Case "QQRR"     ' Aktualny kvartal rok
                        viMaskaSymbolov = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim.PadLeft(2, "0") & Right(in_AplikaciaData.ROT.AppRok.Rok, 2)

                    Case "QRR"     ' Aktualny kvartal rok
                        viMaskaSymbolov = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim & Right(in_AplikaciaData.ROT.AppRok.Rok, 2)

                    Case "QQRRRR"     ' Aktualny kvartal rok
                        viMaskaSymbolov = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim.PadLeft(2, "0") & in_AplikaciaData.ROT.AppRok.Rok

                    Case "QRRRR"     ' Aktualny kvartal rok
                        viMaskaSymbolov = Math.Ceiling(in_AplikaciaData.ROT.Obdobie / 3).ToString.Trim & in_AplikaciaData.ROT.AppRok.Rok


                    ' Any other non-numeric text, including an unknown mask, falls back to the
                    ' RRMM form.
                    Case Else
                        viMaskaSymbolov = Right(in_AplikaciaData.ROT.AppRok.Rok, 2) & in_AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0")

                End Select

            End If

        End If

        ' Trimujeme
        If in_Trimuj Then
            viMaskaSymbolov = viMaskaSymbolov.Trim
        End If

        ' Zarovname na pozadovany pocet znakov
        If in_PocetZnakov <> 0 Then
            ' Example: "123" with in_PocetZnakov 6 becomes "000123".
            viMaskaSymbolov = viMaskaSymbolov.PadLeft(in_PocetZnakov, "0"c)
        End If

        Return viMaskaSymbolov
    End Function

    ''' <summary>
    ''' Builds a date for a year and month, clamping the day into that month; day 0 becomes 1, and
    ''' day 31 in a 30-day month becomes 30.
    ''' </summary>
    Public Shared Function NovyDatum(
                   lRok As Integer,
                   lMesiac As Integer,
                   lDen As Integer) As Date

        Dim lPocetDniVMesiaci As Integer

        ' DaysInMonth is evaluated with the month as passed, so callers must supply a month within
        ' 1 to 12.
        lPocetDniVMesiaci = Date.DaysInMonth(lRok, lMesiac)

        Dim lDatum As Date

        If lDen < 1 Then
            lDen = 1
        End If
        If lDen > lPocetDniVMesiaci Then
            lDen = lPocetDniVMesiaci
        End If

        If lMesiac < 1 Then
            lMesiac = 1
        End If
        If lMesiac > 12 Then
            lMesiac = 12
        End If

        lDatum = New Date(lRok, lMesiac, lDen)

        Return lDatum

    End Function

    ''' <summary>
    ''' Creates a new absence in the caller's unit of work for the given employment, returns it and
    ''' also assigns it to lNovaNepritomnost. lTextPoznamky is written only when an imported day
    ''' number had to be replaced; otherwise the caller's note is left untouched, and nothing is
    ''' committed here.
    ''' </summary>
    Public Shared Function GetLMzdovaPolozkaOdchylka(impuow As UnitOfWorkEcoSun,
                                                     lAktulanyRok As Integer, lAktualnyMesiac As Integer, lDruhNepritomnosti As enumDruhNepritomnosti,
                                                     lHodnota1 As Decimal, lHodnota2 As Decimal,
                                                     lPracovnyPomer As tPamPracovnyPomer,
                                                     ByRef lNovaNepritomnost As tPamNepritomnost,
                                                     lPopis As String, ByRef lTextPoznamky As String,
                                                     Optional lHodinova As Boolean = False) As tPamNepritomnost

        lNovaNepritomnost = New tPamNepritomnost(impuow)
        lNovaNepritomnost.PracPomer = lPracovnyPomer
        lNovaNepritomnost.DruhNepritomnosti = lDruhNepritomnosti
        lNovaNepritomnost.ImportWinPAM = True
        ' In hourly mode lHodnota1 is the hour count and lHodnota2 the day of the month, and the
        ' absence covers that single day.
        If lHodinova = True Then
            lNovaNepritomnost.PocetHodin = lHodnota1
            lNovaNepritomnost.HodinovaNepritomnost = lHodinova

            ' Day numbers above 31 fall back to the first of the month with a note asking for a
            ' check; zero or negative days reach NovyDatum, which clamps them to day 1 without a
            ' note.
            If lHodnota2 > 31 Then
                lNovaNepritomnost.ObdobieOd = NovyDatum(
                                                  lAktulanyRok, lAktualnyMesiac,
                                                  1)
                lTextPoznamky = String.Format("Skontrolujte a opravte začiatok neprítomnosti zamestnanca {0} na pracovnom pomere č. {1} - {2}",
                                              lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, lPracovnyPomer.Cislo, lPopis)
            Else
                lNovaNepritomnost.ObdobieOd = NovyDatum(
                                                  lAktulanyRok, lAktualnyMesiac,
                                                  CInt(lHodnota2))
            End If

            lNovaNepritomnost.ObdobieDo = lNovaNepritomnost.ObdobieOd
        Else
            ' Otherwise lHodnota1 and lHodnota2 are the start and end days, accepted only strictly
            ' between 0 and 32; 31.6 passes, CInt rounds it to 32, and NovyDatum clamps that to
            ' the month's last day.
            If lHodnota1 > 0 And lHodnota1 < 32 Then
                lNovaNepritomnost.ObdobieOd = NovyDatum(
                                                   lAktulanyRok, lAktualnyMesiac,
                                                   CInt(lHodnota1))
            Else
                lNovaNepritomnost.ObdobieOd = NovyDatum(
                                                   lAktulanyRok, lAktualnyMesiac,
                                                   1)
                lTextPoznamky = String.Format("Skontrolujte a opravte začiatok neprítomnosti zamestnanca {0} na pracovnom pomere č. {1} - {2}",
                                          lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, lPracovnyPomer.Cislo, lPopis)
            End If

            If lHodnota2 > 0 And lHodnota2 < 32 Then
                lNovaNepritomnost.ObdobieDo = NovyDatum(
                                                    lAktulanyRok, lAktualnyMesiac,
                                                    CInt(lHodnota2))
            Else
                ' An unusable end day becomes the last day of the month: the first plus one month
                ' minus one day, e.g. 28 for a non-leap February. If the start day was also
                ' unusable, this end note replaces the start note.
                lNovaNepritomnost.ObdobieDo = NovyDatum(lAktulanyRok, lAktualnyMesiac, 1).AddMonths(1).AddDays(-1)
                lTextPoznamky = String.Format("Skontrolujte a opravte koniec neprítomnosti zamestnanca {0} na pracovnom pomere č. {1} - {2}",
                                              lPracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, lPracovnyPomer.Cislo, lPopis)
            End If

        End If

        lNovaNepritomnost.Popis = lPopis

        Return lNovaNepritomnost

    End Function

    ''' <summary>
    ''' Maps the employment kind to its short code; any value not listed returns an empty string.
    ''' </summary>
    Public Shared Function SkratkaDruhuPracPomeru(lEnumDruhPracovnehoPomeru As enumDruhPracovnehoPomeru) As String
        Dim lSkratka As String = String.Empty

        Select Case lEnumDruhPracovnehoPomeru
            Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                lSkratka = "MES"
            Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                lSkratka = "HOD"
            Case enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
                lSkratka = "JED"
            Case enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                lSkratka = "DoVP"
            Case enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                lSkratka = "DoPP"
            Case enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                lSkratka = "DoBČ"
            Case enumDruhPracovnehoPomeru.Odborný_výcvik
                lSkratka = "OV"
        End Select
        Return lSkratka
    End Function
    ''' <summary>
    ''' Looks up a wage item definition by Kod with a parameterized criterion and returns its
    ''' trimmed name, or the text "Neexistuje" when nothing matches; with duplicate codes FindObject
    ''' yields a single one of them.
    ''' </summary>
    Public Shared Function DajNazovMzdovejPolozky(in_UOW As UnitOfWorkEcoSun, in_Kod As String) As String
        Const c_Neexistuje As String = "Neexistuje"
        Dim lNazov As String = c_Neexistuje
        Dim lMzdovaPolozka As tDefiniciaMzdovaPolozka
        lMzdovaPolozka = in_UOW.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDefiniciaMzdovaPolozka.Kod)), in_Kod))
        If lMzdovaPolozka IsNot Nothing Then
            lNazov = lMzdovaPolozka.Nazov.Trim
        End If
        Return lNazov
    End Function

    ' Poskytne pocet odpracovanych mesiacov za obdobie
    Public Shared Function DajPocetMesiacov(lZaciatok As Date, lKoniec As Date) As Integer
        ' Finds the smallest i for which lZaciatok plus i months reaches or passes lKoniec. From
        ' the 15th of one month to the 10th two months later, i=1 gives the 15th of the next
        ' month, still earlier, and i=2 passes the end, so the result is 2. An end on or before
        ' the start yields 1. The result is 0 only when lKoniec is in an earlier year, because the
        ' loop bound drops below 1.
        Dim lPocet As Integer = 0
        Dim lSledovaneObdobie As Date
        lSledovaneObdobie = lZaciatok
        For i As Integer = 1 To (((lKoniec.Year - lZaciatok.Year) * 12) + 12)
            lSledovaneObdobie = lZaciatok.AddMonths(i)
            If lSledovaneObdobie >= lKoniec Then
                lPocet = i
                Exit For
            End If
        Next
        Return lPocet
    End Function

    ''' <summary>
    ''' Opens its own unit of work and finds the bank account by Oid and the global PAM settings for
    ''' the current period month and year. It sets that account as PamUcetNaVykazy and commits; if
    ''' either lookup finds nothing, no change is saved.
    ''' </summary>
    Public Shared Sub DoplnUcetDoNastaveniaPAM(in_OidUctu As Guid, ByRef in_AplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        Using lUow As New UnitOfWorkEcoSun(in_AplikaciaData)
            Dim lBankovyUcet As tBankovyUcet = lUow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUcet.Oid)), in_OidUctu))
            If lBankovyUcet IsNot Nothing Then
                Dim lNastaveniaPAMGlobal As tNastaveniaPamGlobal = lUow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tNastaveniaPamGlobal.Mesiac), NameOf(tNastaveniaPamGlobal.Rok)), lUow.AplikaciaData.ROT.Obdobie, lUow.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                If lNastaveniaPAMGlobal IsNot Nothing Then
                    lNastaveniaPAMGlobal.PamUcetNaVykazy = lBankovyUcet
                    lUow.CommitChanges()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Vráti kvartal zadaného mesiaca
    ''' </summary>
    ''' <param name="in_mesiac">Mesiac pre ktorý zisťujeme kvartál</param>
    ''' <returns>Číslo kvartálu</returns>
    Public Shared Function DajKvartal(in_mesiac As Integer) As Integer
        ' Every integer maps to a quarter: below 4, including 0 and negatives, gives 1; 4-6 gives
        ' 2; 7-9 gives 3; and 10 or more, including 13, gives 4. The last test holds for every
        ' value that reaches it, so the initial 0 is never returned.
        Dim lKvartal As Integer = 0

        With in_mesiac

            If .CompareTo(4) < 0 Then
                lKvartal = 1
            ElseIf .CompareTo(7) < 0 Then
                lKvartal = 2
            ElseIf .CompareTo(10) < 0 Then
                lKvartal = 3
            ElseIf .CompareTo(9) > 0 Then
                lKvartal = 4
            End If

        End With

        Return lKvartal
    End Function


End Class
End Namespace
