' Fills the employee social-insurance yearly records (tPamELDP) from saved payroll calculations
' and splits an insured period into segments by absences. Payroll rows with a positive employee
' assessment base (VymeriavaciZakladSPZamestnanec) drive both the per-month records and the
' spreading of a yearly base across several years. Absences are clipped to a window and either
' open a separate MD segment or add to the segment's excluded-day counters, collecting the
' finished ELDP structures in a caller's list. The methods that write records share EditUOW and
' commit it themselves, so the caller's pending changes on that unit of work are saved too.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable


    ''' <summary>
    ''' Returns the date that closes the last month of the year with a positive assessment base, or
    ''' Nothing when no such month exists.
    ''' </summary>
    Private Function DajPoslednyMesiacVyplatyVroku(lPracovnyPomer As tPamPracovnyPomer, lKon As Date) As Date
        ' With no end date, the last day of the application's current period month is used, so
        ' only its year matters for the query.
        If lKon = Nothing Then lKon = New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger, AplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
        ' Descending by month, so the first row is the latest month in lKon's year that had an
        ' assessment base.
        Dim lCol = EditUOW.Query(Of tPamMzdyVypocet)().Where(
            Function(t) (t.PracPomer.Oid = lPracovnyPomer.Oid) And (t.Rok = lKon.Year) And (t.VymeriavaciZakladSPZamestnanec > 0)).
                OrderByDescending(Function(t) t.Mesiac)
        Dim lDatumVyplatyMzdy As Date = lKon
        Dim lMesiac As Integer = 0
        If lCol.Count > 0 Then
            lMesiac = lCol(0).Mesiac
        End If
        If lMesiac = 0 Then
            lDatumVyplatyMzdy = Nothing
        Else
            ' If employment ends in another year, the result is the last day of the found month.
            ' For example, month 5 gives the last day of month 5.
            If lPracovnyPomer.Koniec.Year <> lKon.Year Then
                lDatumVyplatyMzdy = New Date(lKon.Year, lMesiac, 1).AddMonths(1).AddDays(-1)
            ElseIf lMesiac = lPracovnyPomer.Koniec.Month AndAlso lKon.Year = lPracovnyPomer.Koniec.Year Then
                lDatumVyplatyMzdy = lPracovnyPomer.Koniec
            End If
        End If
        DajPoslednyMesiacVyplatyVroku = lDatumVyplatyMzdy

    End Function

    ''' <summary>
    ''' Writes one ELDP record with code A per payroll month of lRokPreVymeriavaciZaklad that has a
    ''' positive base, using that calendar month as the insured period. lELDP is passed by value, so
    ''' the records reach the caller only through EditUOW.
    ''' </summary>
    Private Sub ELDPPriVynimkeStudent(ByRef lPracovnyPomer As tPamPracovnyPomer, lELDP As tPamELDP, lZac As Date, lKon As Date, lRokPreVymeriavaciZaklad As Integer, lAktDat As Date)
        Dim LZy As tPamMzdyVypocet
        Dim crit2 As CriteriaOperator
        Dim cCol As XPCollection(Of tPamMzdyVypocet)
        Dim PrvyDenV_NovomPracPomere As Date
        Dim PosledyDenV_NovomPracPomere As Date
        crit2 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}>0", tPamMzdyVypocet.FN_PracPomer, tPamMzdyVypocet.FN_Rok, tPamMzdyVypocet.FN_VymeriavaciZakladSPZamestnanec),
                                               lPracovnyPomer.Oid, lRokPreVymeriavaciZaklad)
        cCol = New XPCollection(Of tPamMzdyVypocet)(EditUOW, crit2)
        If cCol.Count > 0 Then
            For Each lZy In cCol
                ' The period is built from the payroll row's own year and month, not from lZac or
                ' lKon.
                PrvyDenV_NovomPracPomere = New Date(lZy.Rok, lZy.Mesiac, 1)
                PosledyDenV_NovomPracPomere = PrvyDenV_NovomPracPomere.AddMonths(1).AddDays(-1)
                ' Looks for an existing record for the same relationship and start date, first a
                ' normal one and then a corrective one (Opravny).
                Dim lELDPPdOd = CType(EditUOW.FindObject(GetType(tPamELDP), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}= ?",
                                                                                                                 tPamELDP.FN_PamPracovnyPomer, tPamELDP.FN_PoistOd, tPamELDP.FN_Opravny),
                                                                                                   lPracovnyPomer.Oid, PrvyDenV_NovomPracPomere, False)), tPamELDP)
                Dim lELDPPdOPravny As tPamELDP = CType(EditUOW.FindObject(GetType(tPamELDP), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}= ?",
                                                                                                                                   tPamELDP.FN_PamPracovnyPomer, tPamELDP.FN_PoistOd, tPamELDP.FN_Opravny),
                                                                                                                     lPracovnyPomer.Oid, PrvyDenV_NovomPracPomere, True)), tPamELDP)

                ' A corrective record wins when present. A normal record is reused only while not
                ' yet sent. A sent one gets a new corrective record beside it.
                If IsNothing(lELDPPdOd) AndAlso IsNothing(lELDPPdOPravny) Then
                    lELDP = New tPamELDP(EditUOW)
                ElseIf IsNothing(lELDPPdOPravny) Then
                    If lELDPPdOd.Odoslany Then
                        lELDP = New tPamELDP(EditUOW) With {.Opravny = True} '...ak bolo predtým odoslané s iným VZ tak tam pošlem opravu, a nevyhnem sa starému
                    Else
                        lELDP = lELDPPdOd '...zaznam v pôvodnom kalendárnom roku ešte nebol odoslaný, preto doplním údaje za ďalší rok
                    End If

                Else
                    lELDP = lELDPPdOPravny
                End If
                ' Imported records keep their values and only take part in the lookup above.
                If lELDP.Importovany Then
                Else
                    lELDP.ZnakPoistenia = enumZnakPoistenia.A
                    lELDP.Rok = lZy.Rok
                    lELDP.PoistOd = PrvyDenV_NovomPracPomere
                    lELDP.PoistDo = PosledyDenV_NovomPracPomere
                    lELDP.PamPracovnyPomer = lPracovnyPomer
                    lELDP.VZ = lZy.VymeriavaciZakladSPZamestnanec
                End If

            Next
            ' Commits once after the loop, and only when at least one payroll row was found.
            EditUOW.CommitChanges()
        End If

    End Sub


    ''' <summary>
    ''' Splits the window lZac2..lKon2 into ELDP segments and adds each finished one to in_ListELDP,
    ''' the last one at the end. lStruEldp is ByRef and holds the segment still open after the call.
    ''' </summary>
    Private Sub VyluceneDobyZaObdobie(colVylucenaDoba As XPCollectionSun(Of tPamNepritomnost), lZac2 As Date, lKon2 As Date, ByRef lStruEldp As ELDP,
                                      ByRef in_ListELDP As List(Of ELDP), in_dochodkovyDatum As DateTime)
        ' Keeps only absences that overlap the window, meaning they start on or before its end and
        ' finish on or after its start.
        colVylucenaDoba.Filter = CriteriaOperator.Parse(String.Format("{0}<=? And {1}>=?", tPamNepritomnost.FN_ObdobieOd, tPamNepritomnost.FN_ObdobieDo),
                                                        lKon2, lZac2)
        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, lZac2, lKon2, lStruEldp)

        For Each Zaznam As tPamNepritomnost In colVylucenaDoba
            ' kkd..kkk is the absence clipped to the window, and most day counts use this
            ' inclusive span.
            Dim kkd As DateTime = IIf(Zaznam.ObdobieOd < lZac2, lZac2, Zaznam.ObdobieOd)
            Dim kkk As DateTime = IIf(Zaznam.ObdobieDo > lKon2, lKon2, Zaznam.ObdobieDo)
            ' A woman's maternity leave becomes its own MD segment. For a window of days 1..31
            ' with leave on days 10..20, the list gets A 1..9 and MD 10..20 with 11 excluded days,
            ' and A 21..31 stays open.
            If Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Materské And Zaznam.PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Žena Then '....rozdelit vylucne doby,ak sa pretinaju s prenemoz.v rámci jedného roka....
                ' If the leave starts at the window start, the open A segment itself is turned
                ' into MD and cut at kkk.
                If kkd = lZac2 Then
                    'priznak.....nutný prepočet pri dopočte
                    lStruEldp.ZnakPoistenia = enumZnakPoistenia.MD
                    lStruEldp.PoistDo = kkk
                    lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, kkk) + 1
                    in_ListELDP.Add(lStruEldp)

                    If kkk < lKon2 Then
                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, kkk.AddDays(1), lKon2, lStruEldp)
                    End If
                Else
                    ' If the leave runs to the window end, the open segment closes the day before
                    ' the leave and the new MD segment stays open to the end.
                    If kkk = lKon2 Then
                        lStruEldp.PoistDo = kkd.AddDays(-1)
                        in_ListELDP.Add(lStruEldp)

                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.MD, kkd, lKon2, lStruEldp)
                        lStruEldp.DniVylucDoba = DateDiff(DateInterval.Day, kkd, lKon2) + 1

                    Else
                        lStruEldp.PoistDo = kkd.AddDays(-1)
                        in_ListELDP.Add(lStruEldp)

                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.MD, kkd, kkk, lStruEldp)
                        lStruEldp.DniVylucDoba = DateDiff(DateInterval.Day, kkd, kkk) + 1
                        in_ListELDP.Add(lStruEldp)

                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, kkk.AddDays(1), lKon2, lStruEldp)
                    End If
                End If
            ElseIf Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Pracovný_úraz Or Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Nepracovný_úraz Or Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Nemoc Or Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Nemoc_Kratenie_NP Or Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                ' A man's maternity leave only adds its clipped days to the open segment.
                If Zaznam.PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Muž AndAlso Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                    '...ak sa vylučná doba pretína s prenemoc dňami, pričítavam práve rozdiel zo zvyšnej vylučnej doby
                    lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, kkk) + 1
                Else
                    ' For injury and sickness, the first PamCas_RiadnaDovolenka days are not
                    ' excluded. If the absence began in an earlier year, that allowance shrinks by
                    ' the days already used there, down to a minimum of 0.
                    Dim lRiadnaDovolenka As Integer = PamCas_RiadnaDovolenka
                    If Zaznam.ObdobieOd.Year < kkd.Year Then
                        Dim lPocetDniVPredchadzajucomKalendarnomRoku As Integer = DateDiff(DateInterval.Day, Zaznam.ObdobieOd, kkd)
                        lRiadnaDovolenka -= lPocetDniVPredchadzajucomKalendarnomRoku
                        If lRiadnaDovolenka < 0 Then
                            lRiadnaDovolenka = 0
                        End If

                    End If
                    ' The threshold test uses the unreduced value. With a value of 10 and 4 days
                    ' used in the prior year, a 15-day span adds 15 - 6 = 9 days.
                    If DateDiff(DateInterval.Day, kkd, kkk) + 1 >= PamCas_RiadnaDovolenka Then
                        lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, kkk) + 1 - lRiadnaDovolenka
                    End If
                End If

            ElseIf Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Otcovské_materské Then
                lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, kkk) + 1
            ElseIf Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                'ak zamestnanec ozdravne pobytu....v tom prípade môže miniť viac ako 10 dni(na edukačoný pobyt)
                lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, Zaznam.ObdobieDo) + 1

            ElseIf Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                'ak zamestnanec ozdravne pobytu....v tom prípade môže miniť viac ako 10 dni(na edukačoný pobyt)
                lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, Zaznam.ObdobieDo) + 1
            ElseIf Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                'ak zamestnanec ozdravne pobytu....v tom prípade môže miniť viac ako 10 dni(na edukačoný pobyt)
                lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, Zaznam.ObdobieDo) + 1

            Else
                ' Every other kind is excluded in full. The ordered-leave kinds are also totalled
                ' separately in DniVDNariadVolno.
                lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, kkd, kkk) + 1
                ' 01..5.2021 ak je na dovolenku nariadena zamestnavatelom dovolenka tak ma rovnaky dopad na odvody ako vylucna doba
                If Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom OrElse
                   Zaznam.DruhNepritomnosti = enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom Then
                    lStruEldp.DniVDNariadVolno += DateDiff(DateInterval.Day, kkd, kkk) + 1
                End If
            End If
        Next
        in_ListELDP.Add(lStruEldp)
        ' Clears the filter so the collection passed in is left unfiltered for later use.
        colVylucenaDoba.Filter = Nothing
    End Sub

    ''' <summary>
    ''' Always builds a fresh ELDP and ignores the instance passed in. Its year is taken from the
    ''' start date.
    ''' </summary>
    Private Shared Function NovyZaznamStruELDP(in_ZnakPoistenia As enumZnakPoistenia, in_PoistOD As Date, in_PoistDO As Date,
                                               in_StruEldp As ELDP) As ELDP
        in_StruEldp = New ELDP With {
                    .ZnakPoistenia = in_ZnakPoistenia,
                    .Rok = in_PoistOD.Year,
                    .PoistOd = in_PoistOD,
                    .PoistDo = in_PoistDO
                }
        Return in_StruEldp
    End Function

    ''' <summary>
    ''' Spreads in_Rok's total assessment base over the non-imported ELDP records of the years in
    ''' in_PocetMesiacov, which maps year to month count. It exits without changes when the map is
    ''' missing, lacks in_Rok, or the total is 0.
    ''' </summary>
    Private Sub VymeriavaciZakladELDPZECN(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_lELDP As tPamELDP, in_lPocetVietVRoku As Integer, in_PocetMesiacov As Dictionary(Of Integer, Integer))
        If in_PocetMesiacov Is Nothing Then Exit Sub
        If Not in_PocetMesiacov.ContainsKey(in_Rok) Then Exit Sub

        Dim lVZLebo = Aggregate a In EditUOW.Query(Of tPamMzdyVypocet)
            Where (a.PracPomer.Oid = in_PracPomer.Oid And a.Rok = in_Rok) Into [Sum](a.VymeriavaciZakladSPZamestnanec)

        If lVZLebo = 0 Then Exit Sub
        Dim lDeleno As Decimal = 0

        If in_PocetMesiacov.Count > 0 Then
            ' Gives the base per month across all mapped years, rounded to 2 places with midpoint
            ' values rounded away from zero.
            lDeleno = Math.Round(lVZLebo / in_PocetMesiacov.Values.Sum, 2, MidpointRounding.AwayFromZero)
        End If


        If Not in_PocetMesiacov Is Nothing Then
            If in_PocetMesiacov.Count = 1 Then
                ' With a single year, that year's record receives the whole total.
                in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", tPamELDP.FN_PamPracovnyPomer, tPamELDP.FN_Rok, tPamELDP.FN_Importovany), in_PracPomer.Oid, in_PocetMesiacov.Keys(0), False))
                If Not in_lELDP Is Nothing Then
                    in_lELDP.VZ = lVZLebo '.....2021
                End If
            Else
                ' Walks each year from the first key to the last key. The remainder goes to the
                ' last year, so rounding differences stay inside the total. For a total of 1000
                ' over 5 and 7 months, the first year gets 416.65 and the last year 583.35.
                Dim i As Integer = in_PocetMesiacov.Keys(0)
                Dim d As Integer = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1)
                For r = i To d
                    in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", tPamELDP.FN_PamPracovnyPomer, tPamELDP.FN_Rok, tPamELDP.FN_Importovany), in_PracPomer.Oid, r, False))
                    ' Falls back to a search without the in-transaction behaviour when the
                    ' uncommitted lookup finds nothing. Years with no record are skipped and keep
                    ' their share in the remainder.
                    If in_lELDP Is Nothing Then in_lELDP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", tPamELDP.FN_PamPracovnyPomer, tPamELDP.FN_Rok, tPamELDP.FN_Importovany), in_PracPomer.Oid, r, False))
                    If in_lELDP Is Nothing Then Continue For
                    If r = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) Then

                        in_lELDP.VZ = lVZLebo

                    Else
                        in_lELDP.VZ = lDeleno * in_PocetMesiacov.Item(r)
                        lVZLebo = lVZLebo - in_lELDP.VZ

                    End If
                Next
            End If
        End If


        ' Commits even when no record was found.
        EditUOW.CommitChanges()
    End Sub


End Class
End Namespace
