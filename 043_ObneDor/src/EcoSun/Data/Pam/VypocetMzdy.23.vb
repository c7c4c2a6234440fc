' Builds the yearly ELDP records for one employment relationship and stores them as tPamELDP
' objects in EditUOW. The requested period is first narrowed to the contract dates and to the end
' of the processed month, and months per year are computed for irregular income. The period is
' then cut into segments: RD for parental leave, A otherwise, with care allowances shifting
' segment bounds. A segments are further split by VyluceneDobyZaObdobie. Each segment is written
' to a new, reused or corrective record, and the assessment-base method that fits the income type
' runs after one commit.
Imports ObneDor.EcoSun.Data.Sys
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Enums
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Mzdy
Imports ObneDor.Fw.Base.Win
Imports ObneDor.EcoSun.Common
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Data.Pam

Partial Public Class VypocetMzdy : Implements IDisposable

#Region "Class-level variables"

#End Region

#Region "ELDP-ELDP"

    ''' <summary>
    ''' Vytvorí ELDP pre jednotlivých zamestnancov
    ''' </summary>
    Public Sub VytvorELDPzaRok(in_PracPomer As tPamPracovnyPomer, Optional in_Od As Date = #12:00:00 AM#, Optional in_Do As Date = #12:00:00 AM#, Optional ByVal in_PocetMesiacov As Dictionary(Of Integer, Integer) = Nothing)

        ' Persistent record currently being filled; after the loop it holds the last one saved and
        ' is passed to the assessment-base methods.
        Dim aar As tPamELDP
        Dim prijemDo As Date
        Dim last_day As Date
        Dim NepritTemp As ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost)
        Dim Prerusenie_lst As ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost)

        ' Without a processing year no default period can be built.
        If Rok = 0 Then Exit Sub '------------------------------------------------------------------>

        ' An omitted in_Od arrives as the default Date, so the period then starts on the first day
        ' of Rok.
        Dim dOd As Date = IIf(in_Od = Nothing, New Date(Rok, 1, 1), in_Od)
        ' The default end is built in Rok from the month constant PamCas_PVsNahradouNesledovane
        ' and the day constant PamCas_NariadeneVolno80PercZamestnavatelom.
        Dim dDo As Date = IIf(in_Do = Nothing, New Date(Rok, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom), in_Do)

        Dim SpustitOd As Date
        Dim SpustitDo As Date

        Dim CurYear As Integer = dOd.Year

        ' Segments produced by the splitting below, later written one by one.
        Dim aar_lst As List(Of ELDP)
        Dim aar_pom As ELDP
        Dim MaxId_ELDP As Integer

        ' Counts written records, including the extra one made by a pension-date split; passed to
        ' the assessment-base methods.
        Dim aaa As Integer

        Dim datumPoslVyplaty As Date

        ' Day threshold for the long care allowance, reduced by the days already used in a
        ' previous period (Osetrovne90DniMinuleObdobie).
        Const cMinDoba90Osetrovne = 90

        ' First day of the month after the processed month; for Mesiac 5 it is the first of month
        ' 6, so the check below ends dDo on the last day of month 5.
        last_day = New Date(Rok, Mesiac, 1).AddMonths(1)
        MaxId_ELDP = 0

        ' Vyber pre vytvorenie ELDP konkrétneho PP
        Dim PamPracPomer = DirectCast(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Oid)), in_PracPomer.Oid)), tPamPracovnyPomer)

        ' The relationship is re-read from EditUOW so that all later changes belong to the same
        ' unit of work.
        If PamPracPomer Is Nothing Then Exit Sub                                                     '-------------------------------------

        'Parametre zmluvy
        If PamPracPomer.Parametre Is Nothing Then Exit Sub                                                     '-------------------------------------

        If PamPracPomer.Parametre.DruhRLFO Is Nothing Then
            Exit Sub                                                  '---------------------------------------------
        End If

        ' The period never starts before the contract or runs past its end or the processed month.
        If PamPracPomer.Zaciatok > dOd Then dOd = PamPracPomer.Zaciatok
        If PamPracPomer.Koniec <> Nothing AndAlso PamPracPomer.Koniec < dDo Then dDo = PamPracPomer.Koniec
        If dDo >= last_day Then dDo = last_day.AddDays(-1)

        ' SpustitOd and SpustitDo are the moving bounds used while cutting segments; dOd and dDo
        ' stay as the outer period for the later comparisons.
        SpustitOd = dOd

        SpustitDo = dDo

        ' Irregular income with employee type ZECN ends the period at the last payout month in the
        ' year and replaces any passed month counts.
        If PamPracPomer.NepravidelnyPrijem = True AndAlso PamPracPomer.Parametre?.DruhRLFO?.TypZamestnancaSP = "ZECN" Then

            in_PocetMesiacov = New Dictionary(Of Integer, Integer)

            datumPoslVyplaty = DajPoslednyMesiacVyplatyVroku(PamPracPomer, dDo)

            If datumPoslVyplaty <> Nothing Then
                dDo = datumPoslVyplaty
                SpustitDo = datumPoslVyplaty
            Else
                ' No payout in the year means no record is made.
                Exit Sub
            End If

            ' Months counted inclusively: period start in month 1 and last payout in month 4 gives
            ' 3 + 1 = 4.
            in_PocetMesiacov.Add(dDo.Year, DateDiff(DateInterval.Month, dOd, datumPoslVyplaty) + 1)

        ElseIf PamPracPomer.NepravidelnyPrijem = True AndAlso in_PocetMesiacov Is Nothing Then

            in_PocetMesiacov = New Dictionary(Of Integer, Integer)

            ' Month counts are built per calendar year only when the caller gave none.
            For iRok As Integer = dOd.Year To dDo.Year

                If iRok = dOd.Year AndAlso iRok = dDo.Year Then
                    ' Same start and end year: start in month 3 and end in month 6 gives DateDiff
                    ' 3, so 4 months.
                    in_PocetMesiacov.Add(iRok, DateDiff(DateInterval.Month, dOd, dDo) + 1)
                ElseIf iRok > dOd.Year AndAlso iRok = dDo.Year Then
                    ' Last year of a multi-year period counts months up to dDo's month.
                    in_PocetMesiacov.Add(iRok, dDo.Month)
                Else
                    ' Other years get the full-year count PamCas_PVsNahradouNesledovane.
                    in_PocetMesiacov.Add(iRok, PamCas_PVsNahradouNesledovane)
                End If

            Next

        End If

        'Existuje už taký ELDP?
        aar = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.PoistOd), NameOf(tPamELDP.PoistDo), NameOf(tPamELDP.Importovany)), PamPracPomer.Oid, SpustitOd, SpustitDo, True))

        ' An imported record with exactly this relationship and these bounds already exists, so
        ' nothing is recalculated.
        If Not aar Is Nothing Then
            Exit Sub
        End If

        '===========================================================================
        ' Dátum dôchodku v aktuálnom roku
        '===========================================================================
        prijemDo = Nothing
        ' The pension-age date matters only if it falls in the year of dDo; it later splits a
        ' record in two.
        If PamPracPomer.Zamestnanec.DochodkovyVekDatum <> Nothing Then
            If PamPracPomer.Zamestnanec.DochodkovyVekDatum.Year = dDo.Year Then prijemDo = PamPracPomer.Zamestnanec.DochodkovyVekDatum
        End If

        ' Student exemption without irregular income is handled entirely by ELDPPriVynimkeStudent;
        ' nothing below runs.
        If PamPracPomer.Parametre?.VynimkaStudent AndAlso Not PamPracPomer.NepravidelnyPrijem Then

            ELDPPriVynimkeStudent(PamPracPomer, aar, dOd, dDo, CurYear, last_day)

        Else

            ' Non-hourly absences overlapping the period, or still open, whose kinds decide where
            ' segments start and end; sorted by start so the loop walks them in time order.
            NepritTemp = New ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? 
                And {1}<=? 
                And ({2}>=? Or IsNull({3})) 
                And {4}<>? 
                And {5} IN (1,514,590,5,1017,1014,1015,17,18,61,221,72)", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.HodinovaNepritomnost), NameOf(tPamNepritomnost.DruhNepritomnosti)), PamPracPomer.Oid, dDo, dOd, True), New SortProperty(NameOf(tPamNepritomnost.ObdobieOd), DB.SortingDirection.Ascending))

            ' Absences of the kinds listed here are handed to VyluceneDobyZaObdobie to cut A
            ' segments.
            Prerusenie_lst = New ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? 
                And {1}<=? 
                And ({2}>=? Or IsNull({3})) 
                And {4}<>? 
                And {5} In (0,1,514,590,2,3,4,7,1026,2026,1086,2046,3009)", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.HodinovaNepritomnost), NameOf(tPamNepritomnost.DruhNepritomnosti)), PamPracPomer.Oid, dDo, dOd, True), New SortProperty(NameOf(tPamNepritomnost.ObdobieOd), DB.SortingDirection.Ascending))

            ' Union of both kind lists plus one more, used only to test whether any relevant
            ' absence exists.
            Dim Nepritomnosti As ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost) = New ObneDor.Fw.Data.XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? 
                And {NameOf(tPamNepritomnost.ObdobieOd)}<=? 
                And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)})) 
                And {NameOf(tPamNepritomnost.HodinovaNepritomnost)}<>? 
                And {NameOf(tPamNepritomnost.DruhNepritomnosti)} IN (1,514,590,5,1017,1014,1015,17,18,61,221,72,0,1,2,3,4,7,1026,2026,1086,2046,3009,3010)",
                                                                         PamPracPomer.Oid, dDo, dOd, True), New SortProperty(NameOf(tPamNepritomnost.ObdobieOd), DB.SortingDirection.Ascending))

            aar_lst = New List(Of ELDP)

            ' With no relevant absence the whole period becomes one A segment.
            If Nepritomnosti.Count > 0 Then

                ' With none of the segment-cutting kinds, interruptions alone split the whole
                ' period.
                If NepritTemp.Count = 0 Then

                    If Prerusenie_lst.Count > 0 Then

                        VyluceneDobyZaObdobie(Prerusenie_lst, SpustitOd, SpustitDo, aar_pom, aar_lst, prijemDo)

                    End If

                Else

                    Dim ELP As New List(Of ELDP)

                    Dim bELDP_z_vyluky As Boolean = True

                    ' Starts the running A segment over the remaining period; each absence either
                    ' closes it, moves its start, or is skipped.
                    aar_pom = NovyZaznamStruELDP(enumZnakPoistenia.A, SpustitOd, SpustitDo, aar_pom)

                    For iNep As Integer = 0 To NepritTemp.Count - 1

                        ' Parental leave already running at the segment start turns the segment
                        ' into RD.
                        If NepritTemp(iNep).ObdobieOd <= SpustitOd AndAlso NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then

                            aar_pom.ZnakPoistenia = enumZnakPoistenia.RD

                            ' Leave ending inside the period closes the RD segment at its end;
                            ' open or longer leave keeps it RD to the end and it is added after
                            ' the loop.
                            If NepritTemp(iNep).ObdobieDo < SpustitDo AndAlso NepritTemp(iNep).ObdobieDo <> Nothing Then

                                aar_pom.PoistDo = NepritTemp(iNep).ObdobieDo
                                ' Excluded days are counted inclusively: start on day 1 and leave
                                ' ending on day 10 adds 10.
                                aar_pom.DniVylucDoba += DateDiff(DateInterval.Day, SpustitOd, aar_pom.PoistDo) + 1

                                ELP.Add(aar_pom)

                                ' The next A segment starts the day after the leave.
                                SpustitOd = NepritTemp(iNep).ObdobieDo.AddDays(1)
                                aar_pom = NovyZaznamStruELDP(enumZnakPoistenia.A, SpustitOd, SpustitDo, aar_pom)

                            End If

                        ElseIf NepritTemp(iNep).ObdobieOd <= SpustitOd AndAlso NepritTemp(iNep).DruhNepritomnosti <> enumDruhNepritomnosti.Rodičovská_dovolenka Then

                            ' Care allowance already running: the segment start moves to the first
                            ' day after the allowance threshold, but only forward.
                            If NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then

                                ' Example: allowance from day 3 to day 20 has difference 17, at
                                ' least 10, so the start becomes day 13 if that is later than the
                                ' current start.
                                If DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) >= 10 Then
                                    If NepritTemp(iNep).ObdobieOd.AddDays(10) > SpustitOd Then
                                        aar_pom.PoistOd = NepritTemp(iNep).ObdobieOd.AddDays(10)
                                    End If
                                End If

                            ElseIf NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then

                                If DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) >= 14 Then
                                    If NepritTemp(iNep).ObdobieOd.AddDays(14) > SpustitOd Then
                                        aar_pom.PoistOd = NepritTemp(iNep).ObdobieOd.AddDays(14)
                                    End If
                                End If

                            ElseIf NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then

                                ' Days from a previous period count toward the threshold; with 30
                                ' earlier days the start moves to the allowance start plus 60.
                                If (DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo)) + Osetrovne90DniMinuleObdobie >= cMinDoba90Osetrovne Then

                                    If NepritTemp(iNep).ObdobieOd.AddDays(90 - Osetrovne90DniMinuleObdobie) > SpustitOd Then
                                        aar_pom.PoistOd = NepritTemp(iNep).ObdobieOd.AddDays(90 - Osetrovne90DniMinuleObdobie)
                                    End If

                                End If

                            ElseIf NepritTemp(iNep).ObdobieDo >= SpustitDo Then

                                ' Another absence kind covering the rest of the period ends the
                                ' cutting; the current segment is still added after the loop.
                                Exit For

                            Else

                                ' Otherwise the segment resumes the day after that absence.
                                aar_pom.PoistOd = NepritTemp(iNep).ObdobieDo.AddDays(1)

                            End If

                        Else    ' Prvý záznam 

                            ' Pri prvú výluku...
                            If NepritTemp(iNep).ObdobieOd.AddDays(-1).Year = SpustitOd.Year Then
                                ' Absences starting later are handled only when the day before
                                ' them lies in the same year as the current segment start; others
                                ' are not processed.
                                If NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then

                                    ' The current start is kept so the running A segment can
                                    ' continue once the RD segment is recorded.
                                    Dim datum As Date = aar_pom.PoistOd
                                    aar_pom.ZnakPoistenia = enumZnakPoistenia.RD
                                    aar_pom.PoistOd = NepritTemp(iNep).ObdobieOd
                                    ' Open or longer leave makes the RD segment run to SpustitDo.
                                    If NepritTemp(iNep).ObdobieDo >= SpustitDo OrElse NepritTemp(iNep).ObdobieDo = Nothing Then
                                        aar_pom.PoistDo = SpustitDo
                                    Else
                                        aar_pom.PoistDo = NepritTemp(iNep).ObdobieDo
                                    End If
                                    ELP.Add(aar_pom)
                                    aar_pom.PoistOd = datum
                                    aar_pom.ZnakPoistenia = enumZnakPoistenia.A

                                ElseIf NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                                    ' Short care allowances do not interrupt the segment and are
                                    ' skipped.
                                    If DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) < 10 Then
                                        Continue For
                                    Else
                                        ' Ends the A segment on the tenth day of the allowance:
                                        ' from day 5 to day 20 gives 15 + 1 - 10 = 6, so the end
                                        ' is day 14.
                                        aar_pom.PoistDo = NepritTemp(iNep).ObdobieDo.AddDays((DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) + 1 - 10) * -1)

                                    End If

                                ElseIf NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                                    If DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) < 14 Then

                                        Continue For

                                    Else

                                        ' Same as above with a 14-day threshold.
                                        aar_pom.PoistDo = NepritTemp(iNep).ObdobieDo.AddDays((DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) + 1 - 14) * -1)

                                    End If

                                ElseIf NepritTemp(iNep).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                                    If (DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo)) + Osetrovne90DniMinuleObdobie < cMinDoba90Osetrovne Then

                                        Continue For

                                    Else

                                        ' The end is the last day that fills the threshold with
                                        ' earlier days: 30 earlier days and a 70-day allowance put
                                        ' the end at its 60th day.
                                        aar_pom.PoistDo = NepritTemp(iNep).ObdobieDo.AddDays(
                                            (DateDiff(DateInterval.Day, NepritTemp(iNep).ObdobieOd, NepritTemp(iNep).ObdobieDo) + 1 - (cMinDoba90Osetrovne - Osetrovne90DniMinuleObdobie)) * -1)

                                    End If

                                Else
                                    ' Other kinds starting inside the period do not cut segments
                                    ' here.
                                    Continue For

                                End If
                                ' For parental leave the A segment ends the day before the leave;
                                ' care allowances keep the end computed above.
                                If NepritTemp(iNep).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné AndAlso
                                    NepritTemp(iNep).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné14d AndAlso
                                    NepritTemp(iNep).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné90d Then aar_pom.PoistDo = NepritTemp(iNep).ObdobieOd.AddDays(-1)
                                ELP.Add(aar_pom)
                                ' Pri druhej, tretej atd. výluke...
                                If NepritTemp(iNep).ObdobieDo = Nothing Then
                                    ' An open absence leaves no room after it, so no further A
                                    ' segment is started.
                                    SpustitOd = dDo
                                Else
                                    SpustitOd = NepritTemp(iNep).ObdobieDo.AddDays(1)
                                End If
                                ' When nothing remains after the absence, the flag stops the
                                ' trailing segment from being added.
                                If SpustitOd < dDo Then
                                    aar_pom = NovyZaznamStruELDP(enumZnakPoistenia.A, SpustitOd, SpustitDo, aar_pom)
                                Else
                                    bELDP_z_vyluky = False

                                End If

                            End If
                        End If
                    Next

                    ' Adds the still-open segment, whether A or RD.
                    If bELDP_z_vyluky = True Then ELP.Add(aar_pom)

                    ' RD segments are taken as they are; A segments are split by the interruption
                    ' absences and VyluceneDobyZaObdobie appends the results to aar_lst.
                    For Each eldp In ELP
                        If eldp.ZnakPoistenia = enumZnakPoistenia.RD Then
                            aar_lst.Add(eldp)
                        ElseIf eldp.ZnakPoistenia = enumZnakPoistenia.A Then
                            VyluceneDobyZaObdobie(Prerusenie_lst, eldp.PoistOd, eldp.PoistDo, eldp, aar_lst, prijemDo)
                        End If
                    Next
                End If

            Else

                ' Single A segment covering the whole narrowed period.
                aar_pom = New ELDP With {
                    .ZnakPoistenia = enumZnakPoistenia.A,
                    .Rok = SpustitOd.Year,
                    .PoistOd = SpustitOd,
                    .PoistDo = SpustitDo
                }
                aar_lst.Add(aar_pom)
            End If

            '===========================
            ' dni ELDP odoslaného výluky
            '===========================

            Dim eldp_o As New List(Of ELDP)  ' eldp odoslaneho
            ' RD segments that do not cover the whole period are not saved separately; their days
            ' are added to other records.
            For Each nep In aar_lst

                If nep.ZnakPoistenia <> enumZnakPoistenia.RD Then Continue For
                If nep.PoistOd <> dOd OrElse nep.PoistDo <> dDo Then eldp_o.Add(nep)

            Next

            Dim eldp_v As Integer = 0
            For Each nep In aar_lst

                ' Sums the excluded days of those partial RD segments and skips writing them.
                If nep.ZnakPoistenia = enumZnakPoistenia.RD AndAlso (nep.PoistOd <> dOd OrElse nep.PoistDo <> dDo) Then
                    eldp_v += nep.DniVylucDoba
                    Continue For
                End If

                ' Every written segment is counted for the assessment-base methods.
                aaa += 1

                ' Existing original and corrective records are found by relationship and start
                ' date only.
                Dim eldp_p As tPamELDP = DirectCast(EditUOW.FindObject(GetType(tPamELDP),
                    CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}= ?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamELDP.PoistOd), NameOf(tPamELDP.Opravny)), PamPracPomer.Oid, nep.PoistOd, False)),
                    tPamELDP)

                Dim eldp_nahr As tPamELDP = DirectCast(EditUOW.FindObject(GetType(tPamELDP),
                    CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}= ?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamELDP.PoistOd), NameOf(tPamELDP.Opravny)), PamPracPomer.Oid, nep.PoistOd, True)),
                    tPamELDP)

                ' No record yet gives a new one; an unsent original is overwritten; a sent
                ' original gets a new corrective record; an existing corrective record is reused.
                If IsNothing(eldp_p) AndAlso IsNothing(eldp_nahr) Then
                    aar = New tPamELDP(EditUOW)
                ElseIf IsNothing(eldp_nahr) Then
                    If eldp_p.Odoslany Then
                        aar = New tPamELDP(EditUOW) With {.Opravny = True}
                    Else
                        aar = eldp_p
                    End If
                Else
                    aar = eldp_nahr
                End If

                ' The relationship is looked up again by Oid in EditUOW before assignment.
                aar.PamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Oid)), PamPracPomer.Oid))
                aar.Rok = nep.Rok
                aar.ZnakPoistenia = nep.ZnakPoistenia
                aar.PoistOd = nep.PoistOd
                aar.PoistDo = nep.PoistDo
                aar.DniVylucDoba = nep.DniVylucDoba

                'Overenie ci neexistuje ELDP z odoslanych (zaklad uz bol zrejme do neho pocitany)
                If eldp_o.Count > 0 Then
                    ' The first partial RD segment accepted by eldp_search replaces the summed
                    ' days with its own count, inclusive when DniVylucDoba is zero.
                    Dim eldpo_search As List(Of ELDP) = eldp_o.FindAll(AddressOf eldp_search)
                    Dim eldpo As ELDP = Nothing
                    If eldpo_search.Count > 0 Then eldpo = eldpo_search(0)

                    If Not IsNothing(eldpo) AndAlso eldpo.ZnakPoistenia = enumZnakPoistenia.RD Then

                        If eldpo.DniVylucDoba = 0 Then
                            eldp_v = DateDiff(DateInterval.Day, eldpo.PoistOd, eldpo.PoistDo) + 1
                        Else
                            eldp_v = eldpo.DniVylucDoba
                        End If

                    End If

                End If

                ' Adds the RD days, either the sum or the count chosen just above.
                aar.DniVylucDoba += eldp_v

                If prijemDo <> Nothing Then

                    ' A pension-age date strictly inside the segment, and not on a period bound,
                    ' splits it: segment days 1 to 31 with the date on day 10 give records 1 to 9
                    ' and 10 to 31.
                    If prijemDo > nep.PoistOd Then
                        If prijemDo < nep.PoistDo AndAlso prijemDo <> dOd AndAlso prijemDo <> dDo Then

                            aar.PoistDo = prijemDo.AddDays(-1)
                            ' The first part is saved now because aar is replaced by the second
                            ' part, which is saved at the end of the loop.
                            aar.Save()

                            aar = New tPamELDP(EditUOW) With {
                                    .PamPracovnyPomer = PamPracPomer, .Rok = nep.Rok, .ZnakPoistenia = nep.ZnakPoistenia, .PoistOd = prijemDo,
                                    .PoistDo = nep.PoistDo, .DniVylucDoba = nep.DniVylucDoba}

                            aaa += 1

                        End If
                    End If

                End If

                ' VS is stored as Nezadaný for periods starting in or after the year tested here.
                If nep.ZnakPoistenia = enumZnakPoistenia.VS Then
                    If dOd.Year >= 2006 Then
                        aar.ZnakPoistenia = enumZnakPoistenia.Nezadaný
                    End If
                End If

                ' RD records always store their full inclusive length, replacing any days added
                ' above.
                If aar.ZnakPoistenia = enumZnakPoistenia.RD Then
                    aar.DniVylucDoba = DateDiff(DateInterval.Day, aar.PoistOd, aar.PoistDo) + 1
                End If

                aar.DniVDNariadVolno = nep.DniVDNariadVolno

                aar.Save()

            Next
            ' One commit covers every record saved in the loop, so the assessment-base methods see
            ' them all.
            EditUOW.CommitChanges()

            If PamPracPomer.NepravidelnyPrijem = True Then

                ' ZECN irregular income uses its own assessment base with the payout-based month
                ' count.
                If PamPracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECN" Then

                    VymeriavaciZakladELDPZECN(CurYear, PamPracPomer, aar, aaa, in_PocetMesiacov)

                Else
                    If in_PocetMesiacov IsNot Nothing Then

                        ' Other irregular income is processed only when the key at the last
                        ' position of the month counts is the year being processed.
                        If in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) = CurYear Then VymeriavaciZakladELDPNepravid(CurYear, PamPracPomer, aar, aaa, in_PocetMesiacov)

                    End If

                End If

            Else

                ' Regular income uses the standard assessment base with the last record and the
                ' count of records written.
                VymeriavaciZakladELDP(CurYear, PamPracPomer, aar, aaa)

            End If

        End If

    End Sub

#End Region

End Class
End Namespace
