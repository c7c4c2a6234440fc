' Rebuilds the yearly ELDP insurance-period records (tPamELDP) for one employment relationship
' inside EditUOW. It first clamps the requested span to the employment dates and to the
' calculation month Rok/Mesiac, then chooses a path by employee type. Student-exemption and
' ZECDVSP cases are handed to ELDPPriVynimkeStudent and ELDPSezonnePrace. Otherwise three absence
' queries split the span into A and RD segments, and VyluceneDobyZaObdobie refines them into the
' shared result list eldpph. Each result segment is then saved as a new or updated tPamELDP, all
' changes are committed once, and the last saved record goes with the record count to the matching
' assessment-base method.
Option Explicit On
Option Infer Off

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data


Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Used below both as the month argument of the default end date and as the month count given
    ''' to a full calendar year in the irregular-income dictionary.
    ''' </summary>
    Private Const PamCas_PVsNahradouNesledovane As Integer = 12

#Region "Prepocet tabulky tPamvELDP"

    ''' <summary>Vytvori/Zmeni/Zmaze zaznamy v tab. tPamvELDP podla PP a datumoch</summary>
    ''' <param name="in_PracPomer">Pracovny pomer zamestnanca</param>
    ''' <param name="in_Od">Datum vymeriavacieho obdobia</param>
    ''' <param name="in_Do">Datum vymeriavacieho obdobia</param>
    ''' <param name="in_PocetMesiacov">Zoznam rokov a ich pocet mesiacov pre Nepravidelny Prijem za obdobie 3rokov pre ZECN</param>
    ''' <remarks>V rokoch 2004-2005 bola neuplna evidencia vyuctovania nahrady ZP a ich ukoncenie v priebehu mesiaca sa pocitalo s neposlednym dnom v mesiaci ak nemal byt na neho vysplateny. Taktiez zapocitanie VS sa davalo aj ak sa konalo skor v mesiaci</remarks>
    Sub VytvorELDPzaRok(ByVal in_PracPomer As tPamPracovnyPomer, Optional ByVal in_Od As Date = #12:00:00 AM#, Optional ByVal in_Do As Date = #12:00:00 AM#, Optional ByVal in_PocetMesiacov As Dictionary(Of Integer, Integer) = Nothing)
        ' This check runs before defaults are applied; an omitted date keeps year 1, so it only
        ' stops explicit dates after 2025.
        If in_Od.Year > 2025 OrElse in_Do.Year > 2025 Then Exit Sub
        ' IIf evaluates both branches; an omitted start date becomes 1 January of Rok.
        Dim DatumELDP_Od As Date = IIf(DateTime.Compare(in_Od, #12:00:00 AM#) = 0, New DateTime(Rok, 1, 1), in_Od)
        ' An omitted end date is built from Rok, month PamCas_PVsNahradouNesledovane and day
        ' PamCas_NariadeneVolno80PercZamestnavatelom.
        Dim DatumELDP_Do As Date = IIf(DateTime.Compare(in_Do, #12:00:00 AM#) = 0, New DateTime(Rok, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom), in_Do)

        Dim rokELDP As Integer = DatumELDP_Od.Year
        ' This repeats the year limit on the resolved start date, which catches a default start
        ' built from Rok.
        If rokELDP > 2025 Then Exit Sub

        Dim id_rok As Integer
        Dim poisteny As tPamPracovnyPomer


        Dim eldp_od, eldp_do, obdobie_kalkulacie_od_string, obdobie_kalkulacie_do_string As Date
        Dim FiltrNepritomnosti, FiltrNepritomnosti_stud, FiltrNepritomnosti_uprav As XPCollectionSun(Of tPamNepritomnost)
        Dim eldph As ELDP
        Dim eldpph As List(Of ELDP)

        ' The calculation month runs from the first day of Rok/Mesiac to the first day of the next
        ' month, which is exclusive; with Rok=2023 and Mesiac=5 that gives 2023-05-01 to
        ' 2023-06-01.
        obdobie_kalkulacie_od_string = New Date(Rok, Mesiac, 1)

        obdobie_kalkulacie_do_string = obdobie_kalkulacie_od_string.AddMonths(1)

        id_rok = 0

        ' The relationship is reloaded by Oid through EditUOW, so every object read and written
        ' below belongs to the same unit of work.
        poisteny = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_PracPomer.Oid)), tPamPracovnyPomer)
        ' A missing relationship, parameters or RLFO kind ends the method silently with nothing
        ' written.
        If poisteny Is Nothing Then Exit Sub
        If poisteny.Parametre Is Nothing Then Exit Sub
        If poisteny.Parametre.DruhRLFO Is Nothing Then Exit Sub

        ' The span never starts before the employment start.
        If poisteny.Zaciatok > DatumELDP_Od Then DatumELDP_Od = poisteny.Zaciatok

        ' The span is cut to the employment end only when the passed relationship has an end and
        ' the loaded end is not Date.MinValue.
        If in_PracPomer.Koniec IsNot Nothing AndAlso poisteny.Koniec <> Date.MinValue AndAlso DatumELDP_Do > poisteny.Koniec Then DatumELDP_Do = poisteny.Koniec

        ' The span never runs past the calculation month; in the example above, DatumELDP_Do
        ' becomes 2023-05-31.
        If DatumELDP_Do >= obdobie_kalkulacie_do_string Then DatumELDP_Do = obdobie_kalkulacie_do_string.AddDays(-1)

        eldp_od = DatumELDP_Od
        eldp_do = DatumELDP_Do

        ' Ak je nepravidelny prijem tak sa pre kalkulaciu najde posledny vyplateny mesiac v roku
        If poisteny.NepravidelnyPrijem AndAlso poisteny.Parametre?.DruhRLFO?.TypZamestnancaSP = "ZECN" Then
            ' in_PocetMesiacov is passed ByVal, so replacing it here does not change the caller's
            ' dictionary.
            in_PocetMesiacov = New Dictionary(Of Integer, Integer)
            Dim _poslVyplatMes As DateTime = DajPoslednyMesiacVyplatyVroku(poisteny, DatumELDP_Do)
            ' A result equal to Nothing, the default Date, means no paid month was found, and
            ' nothing is written.
            If _poslVyplatMes <> Nothing Then
                DatumELDP_Do = _poslVyplatMes
                eldp_do = _poslVyplatMes
            Else
                Exit Sub
            End If

            ' The month count is inclusive. For a start of 2023-01-01 and a last paid month in
            ' August 2023, DateDiff gives 7, so 8 is stored for 2023.
            in_PocetMesiacov.Add(DatumELDP_Do.Year, CInt(DateDiff(DateInterval.Month, DatumELDP_Od, _poslVyplatMes)) + 1)
        ElseIf poisteny.NepravidelnyPrijem AndAlso in_PocetMesiacov Is Nothing Then
            ' Builds year to month count only when the caller gave no dictionary. For 2022-03-15
            ' to 2024-05-31 the loop stores 2022 to 12, 2023 to 12 and 2024 to 5. For 2024-03-01
            ' to 2024-05-31 it stores 2024 to 3.
            in_PocetMesiacov = New Dictionary(Of Integer, Integer)
            For i As Integer = DatumELDP_Od.Year To DatumELDP_Do.Year
                If i = DatumELDP_Od.Year AndAlso i = DatumELDP_Do.Year Then
                    in_PocetMesiacov.Add(i, CInt(DateDiff(DateInterval.Month, DatumELDP_Od, DatumELDP_Do)) + 1)
                ElseIf i > DatumELDP_Od.Year AndAlso i = DatumELDP_Do.Year Then
                    in_PocetMesiacov.Add(i, DatumELDP_Do.Month)
                Else
                    in_PocetMesiacov.Add(i, PamCas_PVsNahradouNesledovane)
                End If
            Next
        End If

        Dim elpd As tPamELDP

        ' An imported record with exactly this span and relationship blocks any recalculation;
        ' elpd stays Nothing on the normal path.
        elpd = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=?", "PamPracovnyPomer", "PoistOd", "PoistDo", "Importovany"), poisteny.Oid, eldp_od, eldp_do, True))
        If elpd IsNot Nothing Then Return


        ' The retirement-age date is kept only when it falls in the same year as the span end;
        ' otherwise it stays the default Date and the split below never triggers.
        Dim DochodkovyVekDatum As Date = Nothing
        If poisteny.Zamestnanec.DochodkovyVekDatum <> Nothing AndAlso poisteny.Zamestnanec.DochodkovyVekDatum.Year = DatumELDP_Do.Year Then
            DochodkovyVekDatum = poisteny.Zamestnanec.DochodkovyVekDatum
        End If

        ' Student exemption goes to its own routine only for regular income and a type other than
        ' ZECDVSP; Parametre and DruhRLFO were already checked for Nothing above.
        If poisteny.Parametre?.VynimkaStudent AndAlso poisteny.NepravidelnyPrijem = False AndAlso poisteny.Parametre.DruhRLFO.TypZamestnancaSP <> "ZECDVSP" Then
            Call ELDPPriVynimkeStudent(poisteny, elpd, DatumELDP_Od, DatumELDP_Do, rokELDP, obdobie_kalkulacie_do_string)
        Else
            If poisteny.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDVSP" Then
                Call ELDPSezonnePrace(poisteny, elpd, DatumELDP_Od, DatumELDP_Do, rokELDP, obdobie_kalkulacie_do_string)
            Else

                ' Rodicovske dovolenky a Nariadene volno
                FiltrNepritomnosti = New XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? 
                And {1}<=? 
                And ({2}>=? Or IsNull({3})) 
                And {4}<>? 
                And {5} IN (1,514,590,5,1017,1014,1015,17,18,61,221,72)", "PracPomer", "ObdobieOd", "ObdobieDo", "ObdobieDo", "HodinovaNepritomnost", "DruhNepritomnosti"), poisteny.Oid, DatumELDP_Do, DatumELDP_Od, True), New SortProperty("ObdobieOd", DevExpress.Xpo.DB.SortingDirection.Ascending))

                ' Vylucene doby vrtane neuplneho VS
                FiltrNepritomnosti_stud = New XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? 
                And {1}<=? 
                And ({2}>=? Or IsNull({3})) 
                And {4}<>? 
                And {5} In (0,1,514,590,2,3,4,7,1026,2026,1086,2046,3009)", "PracPomer", "ObdobieOd", "ObdobieDo", "ObdobieDo", "HodinovaNepritomnost", "DruhNepritomnosti"), poisteny.Oid, DatumELDP_Do, DatumELDP_Od, True), New SortProperty("ObdobieOd", DevExpress.Xpo.DB.SortingDirection.Ascending))

                ' Vylucene doby neuplneho VS
                FiltrNepritomnosti_uprav = New XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? 
                And {1}<=? 
                And ({2}>=? Or IsNull({3})) 
                And {4}<>? 
                And {5} IN (1,514,590,5,1017,1014,1015,17,18,61,221,72,0,1,2,3,4,7,1026,2026,1086,2046,3009,3010)", "PracPomer", "ObdobieOd", "ObdobieDo", "ObdobieDo", "HodinovaNepritomnost", "DruhNepritomnosti"), poisteny.Oid, DatumELDP_Do, DatumELDP_Od, True), New SortProperty("ObdobieOd", DevExpress.Xpo.DB.SortingDirection.Ascending))

                ' eldpph collects the final segments that the write loop below turns into tPamELDP
                ' records.
                eldpph = New List(Of ELDP)

                ' With no matching absence at all, the whole span becomes a single A segment. When
                ' only code 3010 matches, no segment is produced and nothing is written.
                If FiltrNepritomnosti_uprav.Count > 0 Then
                    If FiltrNepritomnosti.Count = 0 Then
                        If FiltrNepritomnosti_stud.Count > 0 Then
                            ' Only exclusion-type absences exist, so the whole span is passed
                            ' directly to VyluceneDobyZaObdobie; eldph has not been assigned yet
                            ' at this point.
                            Call VyluceneDobyZaObdobie(FiltrNepritomnosti_stud, eldp_od, eldp_do, eldph, eldpph, DochodkovyVekDatum)
                        End If
                    Else
                        Dim eldpp_zoznam As New List(Of ELDP)
                        ' vyluc_prisp decides whether the last open A segment is appended after
                        ' the loop; it turns False when an absence reaches the span end.
                        Dim vyluc_prisp As Boolean = True

                        ' The working segment eldph starts as an A record covering the whole
                        ' current span.
                        eldph = NovyZaznamStruELDP(enumZnakPoistenia.A, eldp_od, eldp_do, eldph)


                        ' prehladat, ci netreba vylucit vykaz. radky pre RD resp. PN
                        For i As Integer = 0 To FiltrNepritomnosti.Count - 1
                            ' prvy zaznam tYPU rodic. dovolenka v obdobi pred PoistOd roku
                            If FiltrNepritomnosti(i).ObdobieOd <= eldp_od AndAlso FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                                ' Parental leave that began on or before the segment start turns
                                ' the segment into RD. If the leave covers the whole span, it
                                ' stays one RD segment and is appended after the loop.
                                eldph.ZnakPoistenia = enumZnakPoistenia.RD
                                If FiltrNepritomnosti(i).ObdobieDo < eldp_do AndAlso FiltrNepritomnosti(i).ObdobieDo <> Nothing Then
                                    eldph.PoistDo = FiltrNepritomnosti(i).ObdobieDo
                                    ' Excluded days are inclusive. From 2023-01-01 to 2023-03-10,
                                    ' DateDiff gives 68, so 69 days are added.
                                    eldph.DniVylucDoba += CInt(DateDiff(DateInterval.Day, eldp_od, eldph.PoistDo) + 1)
                                    eldpp_zoznam.Add(eldph)

                                    ' The next A segment starts the day after the leave ends.
                                    eldp_od = FiltrNepritomnosti(i).ObdobieDo.AddDays(1)
                                    eldph = NovyZaznamStruELDP(enumZnakPoistenia.A, eldp_od, eldp_do, eldph)
                                End If

                                ' prvy zaznam tYPU PN v obdobi pred PoistOd roku
                            ElseIf FiltrNepritomnosti(i).ObdobieOd <= eldp_od AndAlso FiltrNepritomnosti(i).DruhNepritomnosti <> enumDruhNepritomnosti.Rodičovská_dovolenka Then

                                If FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                                    ' A care absence that started before the segment moves the
                                    ' segment start to its tenth day after the start. It is
                                    ' skipped when it lasted under 10 days or that day is not
                                    ' after the segment start. For care from 2022-12-28 to
                                    ' 2023-01-20 and a segment from 2023-01-01, PoistOd becomes
                                    ' 2023-01-07.
                                    If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) < 10 Then Continue For
                                    If FiltrNepritomnosti(i).ObdobieOd.AddDays(10) <= eldp_od Then Continue For
                                    eldph.PoistOd = FiltrNepritomnosti(i).ObdobieOd.AddDays(10)
                                ElseIf FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                                    If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) < 14 Then Continue For
                                    If FiltrNepritomnosti(i).ObdobieOd.AddDays(14) <= eldp_od Then Continue For
                                    eldph.PoistOd = FiltrNepritomnosti(i).ObdobieOd.AddDays(14)
                                ElseIf FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                                    ' The 90-day variant lowers the threshold by
                                    ' Osetrovne90DniMinuleObdobie, the days already counted toward
                                    ' the 90.
                                    If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) + Osetrovne90DniMinuleObdobie < 90 Then Continue For
                                    If FiltrNepritomnosti(i).ObdobieOd.AddDays(90 - Osetrovne90DniMinuleObdobie) <= eldp_od Then Continue For
                                    eldph.PoistOd = FiltrNepritomnosti(i).ObdobieOd.AddDays(90 - Osetrovne90DniMinuleObdobie)
                                Else

                                    ' Any other earlier absence that reaches the span end stops
                                    ' the scan; otherwise the segment restarts the day after it
                                    ' ends. eldp_od itself is not moved in this branch.
                                    If FiltrNepritomnosti(i).ObdobieDo >= eldp_do Then Exit For
                                    eldph.PoistOd = FiltrNepritomnosti(i).ObdobieDo.AddDays(1)
                                End If

                                ' prve zaznamy v obdobi
                            Else

                                ' Absences starting after the segment start are handled only when
                                ' the day before they start is in the same year as eldp_od; others
                                ' are ignored.
                                If FiltrNepritomnosti(i).ObdobieOd.AddDays(-1).Year = eldp_od.Year Then ' NalimitovanieObdobia
                                    ' vylucene doby PN a RD
                                    If FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                                        ' The RD record spans the leave clipped to eldp_do, and an
                                        ' open-ended leave runs to eldp_do. Afterwards the working
                                        ' segment gets back its own start and the A sign.
                                        Dim eldpp_od_sluzobne As Date = eldph.PoistOd
                                        eldph.ZnakPoistenia = enumZnakPoistenia.RD
                                        eldph.PoistOd = FiltrNepritomnosti(i).ObdobieOd
                                        If FiltrNepritomnosti(i).ObdobieDo >= eldp_do OrElse FiltrNepritomnosti(i).ObdobieDo = Nothing Then
                                            eldph.PoistDo = eldp_do
                                        Else
                                            eldph.PoistDo = FiltrNepritomnosti(i).ObdobieDo
                                        End If
                                        eldpp_zoznam.Add(eldph)

                                        eldph.PoistOd = eldpp_od_sluzobne
                                        eldph.ZnakPoistenia = enumZnakPoistenia.A
                                    Else
                                        If FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                                            If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) >= 10 Then
                                                ' The segment end becomes the tenth day of care. For
                                                ' care from 2023-03-01 to 2023-03-20, DateDiff is
                                                ' 19, so the end moves back 10 days to 2023-03-10.
                                                eldph.PoistDo = FiltrNepritomnosti(i).ObdobieDo.AddDays((DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) + 1 - 10) * -1)
                                            Else
                                                Continue For
                                            End If
                                        ElseIf FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                                            If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) >= 14 Then
                                                eldph.PoistDo = FiltrNepritomnosti(i).ObdobieDo.AddDays((DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) + 1 - 14) * -1)
                                            Else
                                                Continue For
                                            End If
                                        ElseIf FiltrNepritomnosti(i).DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                                            If DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) + Osetrovne90DniMinuleObdobie >= 90 Then
                                                eldph.PoistDo = FiltrNepritomnosti(i).ObdobieDo.AddDays((DateDiff(DateInterval.Day, FiltrNepritomnosti(i).ObdobieOd, FiltrNepritomnosti(i).ObdobieDo) + 1 - (90 - Osetrovne90DniMinuleObdobie)) * -1)
                                            Else
                                                Continue For
                                            End If
                                        End If
                                    End If

                                    ' vylucene doby neuplneho VS
                                    If FiltrNepritomnosti(i).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné AndAlso FiltrNepritomnosti(i).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné14d AndAlso FiltrNepritomnosti(i).DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné90d Then
                                        ' For non-care absences, including parental leave, the A
                                        ' segment ends the day before the absence starts, which
                                        ' overwrites the end set above.
                                        eldph.PoistDo = FiltrNepritomnosti(i).ObdobieOd.AddDays(-1)
                                    End If

                                    eldpp_zoznam.Add(eldph)

                                    ' The next segment starts the day after the absence; an
                                    ' open-ended absence pushes the start to the span end.
                                    If FiltrNepritomnosti(i).ObdobieDo = Nothing Then
                                        eldp_od = DatumELDP_Do
                                    Else
                                        eldp_od = FiltrNepritomnosti(i).ObdobieDo.AddDays(1)
                                    End If

                                    ' A new A segment opens only if days remain before the span
                                    ' end; otherwise no trailing segment is appended.
                                    If eldp_od < DatumELDP_Do Then
                                        eldph = NovyZaznamStruELDP(enumZnakPoistenia.A, eldp_od, eldp_do, eldph)
                                    Else
                                        vyluc_prisp = False

                                    End If
                                End If

                            End If
                        Next

                        If vyluc_prisp = True Then eldpp_zoznam.Add(eldph)

                        ' RD segments go straight to the result. Each A segment is passed with its
                        ' own dates to VyluceneDobyZaObdobie using the exclusion list. Segments
                        ' with any other sign are dropped.
                        For Each eldpp As ELDP In eldpp_zoznam
                            If eldpp.ZnakPoistenia = enumZnakPoistenia.RD Then
                                eldpph.Add(eldpp)
                                Continue For
                            End If

                            If eldpp.ZnakPoistenia = enumZnakPoistenia.A Then
                                Call VyluceneDobyZaObdobie(FiltrNepritomnosti_stud, eldpp.PoistOd, eldpp.PoistDo, eldpp, eldpph, DochodkovyVekDatum)
                            End If
                        Next
                    End If
                Else
                    eldph = New ELDP With {.ZnakPoistenia = enumZnakPoistenia.A, .Rok = eldp_od.Year, .PoistOd = eldp_od, .PoistDo = eldp_do}
                    eldpph.Add(eldph)
                End If

                ' vytvorenie 2 paralelnych skupin pre neprerusene doby. -- ziskanie poradia Pc aj Pr
                Dim eldppz As New List(Of ELDP)

                ' eldppz holds the RD segments that do not cover the whole span; the write loop
                ' looks them up as neighbours.
                For Each eldpp As ELDP In eldpph
                    If eldpp.ZnakPoistenia <> enumZnakPoistenia.RD Then Continue For
                    If eldpp.PoistOd <> DatumELDP_Od OrElse eldpp.PoistDo <> DatumELDP_Do Then eldppz.Add(eldpp)
                Next

                ' Parameter pre otvorene doby pri prerusovani VS/ZP (napr 2011)
                Dim dni_VylNemocPonecAleboVysetNC As Integer = 0

                ' Partial RD segments are not written themselves: their excluded days add to this
                ' running total, which is applied to every record written after them. eldpph_count
                ' counts the records actually written.
                Dim eldpph_count As Integer = 0
                For Each eldpp As ELDP In eldpph
                    If eldpp.ZnakPoistenia = enumZnakPoistenia.RD AndAlso (eldpp.PoistOd <> DatumELDP_Od OrElse eldpp.PoistDo <> DatumELDP_Do) Then
                        dni_VylNemocPonecAleboVysetNC = dni_VylNemocPonecAleboVysetNC + eldpp.DniVylucDoba

                        Continue For
                    End If

                    eldpph_count = eldpph_count + 1

                    ' An existing record of this relationship with the same PoistOd is updated in
                    ' place, so a rerun with unchanged start dates creates no duplicates.
                    Dim trv_pp As tPamELDP = EditUOW.FindObject(GetType(tPamELDP), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "PamPracovnyPomer", "Oid", "PoistOd"), poisteny.Oid, eldpp.PoistOd))

                    If IsNothing(trv_pp) Then
                        elpd = New tPamELDP(EditUOW)
                    Else
                        elpd = trv_pp
                    End If

                    ' zaciatok zapisovania ELDP udajov
                    elpd.PamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), poisteny.Oid))
                    elpd.Rok = eldpp.Rok
                    elpd.ZnakPoistenia = eldpp.ZnakPoistenia
                    elpd.PoistOd = eldpp.PoistOd

                    elpd.PoistDo = eldpp.PoistDo
                    elpd.DniVylucDoba = eldpp.DniVylucDoba


                    If eldppz.Count > 0 Then
                        ' When a partial RD segment ends the day before this record starts, its
                        ' days replace the running total rather than adding to it. These are its
                        ' DniVylucDoba, or its inclusive length when that is zero; for RD from
                        ' 2023-01-01 to 2023-03-10 with 0 days, the record starting 2023-03-11
                        ' gets 69.
                        Dim eldproh As List(Of ELDP) = eldppz.FindAll(Function(rd As ELDP) rd.PoistDo.AddDays(1) = elpd.PoistOd)
                        Dim eldprad As New ELDP
                        If eldproh.Count > 0 Then
                            eldprad = eldproh.Item(0)
                        End If
                        If Not IsNothing(eldprad) AndAlso eldprad.ZnakPoistenia = enumZnakPoistenia.RD Then
                            ' pri vypocte cez PcVM nechcem zarucit presnu dlzku vylucenia, to je spracovane naraz v 1 zaznameyo
                            If eldprad.DniVylucDoba = 0 Then
                                dni_VylNemocPonecAleboVysetNC = CType(DateDiff(DateInterval.Day, eldprad.PoistOd, eldprad.PoistDo) + 1, Integer)
                            Else
                                dni_VylNemocPonecAleboVysetNC = eldprad.DniVylucDoba
                            End If
                        End If
                    End If

                    ' The total is not reset between records, so the value last set also carries
                    ' into later records.
                    elpd.DniVylucDoba += dni_VylNemocPonecAleboVysetNC

                    ' ak je neprerusenie z PcDo na PrOd obliehne, tak to mozno kvoli dochodkovemu veku -- treba rozdliet
                    If DochodkovyVekDatum <> Nothing AndAlso DochodkovyVekDatum > eldpp.PoistOd AndAlso DochodkovyVekDatum < eldpp.PoistDo AndAlso DochodkovyVekDatum <> DatumELDP_Od AndAlso DochodkovyVekDatum <> DatumELDP_Do Then
                        elpd.PoistDo = DochodkovyVekDatum.AddDays(-1)
                        elpd.Save()

                        elpd = New tPamELDP(EditUOW) With {.PamPracovnyPomer = poisteny, .Rok = eldpp.Rok, .ZnakPoistenia = eldpp.ZnakPoistenia, .PoistOd = DochodkovyVekDatum, .PoistDo = eldpp.PoistDo, .DniVylucDoba = eldpp.DniVylucDoba}
                        eldpph_count = eldpph_count + 1
                    End If

                    ' From 2006 on, a VS segment is stored with the sign Nezadaný.
                    If eldpp.ZnakPoistenia = enumZnakPoistenia.VS AndAlso DatumELDP_Od.Year >= 2006 Then elpd.ZnakPoistenia = enumZnakPoistenia.Nezadaný

                    ' An RD record's excluded days are always its full inclusive length, which
                    ' overrides the totals added above.
                    If elpd.ZnakPoistenia = enumZnakPoistenia.RD Then elpd.DniVylucDoba = CInt(DateDiff(DateInterval.Day, elpd.PoistOd, elpd.PoistDo) + 1)

                    elpd.DniVDNariadVolno = eldpp.DniVDNariadVolno

                    elpd.Save()
                Next
                ' All records are committed together after the loop; the Save calls only stage
                ' them in EditUOW.
                EditUOW.CommitChanges()


                ' elpd is the last record written and is still Nothing when no segment was
                ' written. For ZECN the month dictionary built from the last paid month is used.
                If poisteny.NepravidelnyPrijem Then
                    If poisteny.Parametre.DruhRLFO.TypZamestnancaSP = "ZECN" Then
                        Call VymeriavaciZakladELDPZECN(rokELDP, poisteny, elpd, eldpph_count, in_PocetMesiacov)
                    Else
                        ' Other irregular income computes the base only when the last key of the
                        ' month dictionary equals the ELDP year.
                        If in_PocetMesiacov IsNot Nothing AndAlso in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) = rokELDP Then
                            Call VymeriavaciZakladELDPNepravid(rokELDP, poisteny, elpd, eldpph_count, in_PocetMesiacov)
                        End If
                    End If
                Else
                    ' Regular income uses the plain assessment-base calculation with the record
                    ' count written above.
                    Call VymeriavaciZakladELDP(rokELDP, poisteny, elpd, eldpph_count)
                End If

            End If
        End If


    End Sub


#End Region

End Class
