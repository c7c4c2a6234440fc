' Fills the per-day time arrays in PamCas for one employment relation and derives hours, rates and
' counts from them during the payroll calculation. UlozNepritomnost2 writes an absence's hours
' into the row chosen by its kind for each day index in a range. UlozDniNemPoist updates the
' per-employee sickness and health insurance day dictionaries for that range.
' AbsenciaPredPoSviatku then copies absence hours onto days flagged -1 in row 2, taking them from
' neighbouring days or from absences recorded in the adjacent month. DajPlanovanyDennyFond and
' MinimalnaHodinovaSadzba derive the planned daily hours and the minimum hourly rate from the
' planning calendar and the global settings, and PocetZapocitanychDni totals counted days across
' the month's payroll records. All of them share the instance's Rok, Mesiac, EditUOW and cached
' dictionaries, and Dispose restores the pushed current year and month before releasing EditUOW.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy : Implements IDisposable

    Private Const MaxDBdo15 As Decimal = 70
    Private Const MaxDBod15 As Decimal = 40

    ''' <summary>
    ''' Writes in_pocet_hodin into the PamCas row matching the absence kind for every day index from
    ''' in_IndexOd to in_IndexDo inclusive, so the same hours land on each day of the range.
    ''' </summary>
    Private Sub UlozNepritomnost2(ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_DruhNepritomnosti As enumDruhNepritomnosti,
                                  ByVal in_IndexOd As Integer, ByVal in_IndexDo As Integer, ByVal in_pocet_hodin As Decimal,
                                  Optional ByVal in_Nepritomnost As ListNepritomnost = Nothing)

        Dim lRepOd As Date = Nothing
        For i As Integer = in_IndexOd To in_IndexDo


            ' The general absent flag is set only when a concrete absence record is passed, and
            ' not for the three ordered-leave percentage kinds. The KurzArbeit kinds still set it.
            If Not IsNothing(in_Nepritomnost) AndAlso in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom AndAlso in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom AndAlso in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_100_percent_zamestnávateľom Then
                PamCas.Item(PamCas_Nepritomny)(i) = 1
            End If

            Select Case in_DruhNepritomnosti

                Case enumDruhNepritomnosti.Absencia
                    PamCas.Item(PamCas_Absencia)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky
                    PamCas.Item(PamCas_AbsenciaBezKrateniaDovolenky)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni
                    PamCas.Item(PamCas_AbsenciaKratenieDov2Dni)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Kĺzavé_voľno
                    PamCas.Item(PamCas_KlzaveVolno)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Materské
                    ' Some kinds write to fixed numeric rows rather than named PamCas_ indices.
                    ' Keep these indices consistent with every place that reads the same rows.
                    PamCas.Item(8)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Otcovské_materské
                    PamCas.Item(PamCas_OtcovskeMaterske)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Otcovské_materské_bezDavky
                    PamCas.Item(PamCas_OtcovskeBezDavky)(i) = in_pocet_hodin
                    ' This counter grows once per day index on every call, so storing the same
                    ' range twice counts those days twice.
                    DniOtcovskeBezDavky += 1

                Case enumDruhNepritomnosti.Náhradné_voľno
                    PamCas.Item(PamCas_NahradneVolno)(i) = in_pocet_hodin

                ' Shares its row with Pracovné_voľno_bez_náhrady below, so both kinds add up in
                ' one series.
                Case enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady
                    PamCas.Item(PamCas_PracovneVolnoBezNahrady)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom
                    ' Ordered leave is stored only on days with a positive value in row 0. On
                    ' other days only the NepritomnySpolu row below receives the hours.
                    If PamCas.Item(0)(i) > 0 Then
                        PamCas.Item(PamCas_NariadeneVolno60PercZamestnavatelom)(i) = in_pocet_hodin
                    End If

                Case enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom
                    If PamCas.Item(0)(i) > 0 Then
                        PamCas.Item(PamCas_NariadeneVolno80PercZamestnavatelom)(i) = in_pocet_hodin
                    End If

                Case enumDruhNepritomnosti.Nariadené_voľno_100_percent_zamestnávateľom
                    If PamCas.Item(0)(i) > 0 Then
                        PamCas.Item(PamCas_NariadeneVolno100PercZamestnavatelom)(i) = in_pocet_hodin
                    End If

                Case enumDruhNepritomnosti.Nariadené_voľno_KurzArbeit_zamestnávateľom
                    If PamCas.Item(0)(i) > 0 Then
                        PamCas.Item(PamCas_KurzArbeit)(i) = in_pocet_hodin
                    End If

                Case enumDruhNepritomnosti.Nariadené_voľno_KurzArbeit80_zamestnávateľom
                    If PamCas.Item(0)(i) > 0 Then
                        PamCas.Item(PamCas_KurzArbeit80)(i) = in_pocet_hodin
                    End If

                Case enumDruhNepritomnosti.Nemoc
                    '    '---NEMOC---
                    PamCas.Item(3)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Nemoc_BezNP
                    '    '---NEMOC BEZ NP---
                    PamCas.Item(PamCas_NemocBezNP)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Nemoc_Kratenie_NP
                    '    '---NEMOC S KRÁTENÍM NP---
                    PamCas.Item(PamCas_NemocKratenieNP)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Neplatené_voľno
                    PamCas.Item(PamCas_NeplateneVolno)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Nepracovný_úraz
                    PamCas.Item(6)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Ošetrovné
                    '    '---OŠETROVNE---
                    If Not IsNothing(in_Nepritomnost) Then
                        ' Without an absence record nothing is stored for this kind, because the
                        ' start date is needed. The first 10 calendar days from ObdobieOd go to
                        ' row 4 and later days to row 5. For example, with ObdobieOd on the 3rd,
                        ' the cutoff is the 12th: day 12 is not after it and goes to row 4, while
                        ' day 13 goes to row 5. Because New Date(Rok, Mesiac, i) is built here, i
                        ' must be a valid day of the month.
                        lRepOd = in_Nepritomnost.ObdobieOd.AddDays(9)

                        If lRepOd < New Date(Rok, Mesiac, i) Then
                            PamCas.Item(5)(i) = in_pocet_hodin
                        Else
                            PamCas.Item(4)(i) = in_pocet_hodin
                        End If
                    End If

                Case enumDruhNepritomnosti.Ošetrovné14d
                    '    '---OŠETROVNE 14 dni---
                    If Not IsNothing(in_Nepritomnost) Then
                        ' Same split as Ošetrovné, but the first 14 calendar days from ObdobieOd
                        ' go to the Osetrovne14Dni row.
                        lRepOd = in_Nepritomnost.ObdobieOd.AddDays(13)

                        If lRepOd < New Date(Rok, Mesiac, i) Then
                            PamCas.Item(5)(i) = in_pocet_hodin
                        Else
                            PamCas.Item(PamCas_Osetrovne14Dni)(i) = in_pocet_hodin
                        End If
                    End If

                Case enumDruhNepritomnosti.Ošetrovné90d
                    If Not IsNothing(in_Nepritomnost) Then
                        ' Same split with a 90-day first part. An absence starting in an earlier
                        ' month still uses its own start date, so days in this month may all fall
                        ' into row 5.
                        lRepOd = in_Nepritomnost.ObdobieOd.AddDays(89)

                        If lRepOd < New Date(Rok, Mesiac, i) Then
                            PamCas.Item(5)(i) = in_pocet_hodin
                        Else
                            PamCas.Item(PamCas_Osetrovne90Dni)(i) = in_pocet_hodin
                        End If
                    End If

                Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia
                    '    '---OŠETROVNE BEZ OBMEDZENIA---
                    PamCas.Item(PamCas_OsetrovneBezObmedzenia)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Poveternostné_vplyvy
                    PamCas.Item(PamCas_PoveternostneVplyvy)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                    PamCas.Item(PamCas_PracovneVolnoBezNahrady)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Pracovné_voľno_s_náhradou
                    PamCas.Item(PamCas_PracovneVolnoSnahradou)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Pracovný_úraz
                    '    '---PRACOVNY UAZ---
                    PamCas.Item(7)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada
                    PamCas.Item(PamCas_PVodboryAzamestnaneckaRada)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
                    PamCas.Item(PamCas_PVsNahradouNesledovane)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Riadna_dovolenka
                    PamCas.Item(PamCas_RiadnaDovolenka)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Rodičovská_dovolenka
                    '    '---RODIČ. DOVOLENKA
                    PamCas.Item(9)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Sprevádzanie_člena_rodiny
                    PamCas.Item(PamCas_SprevadzanieClenaRodiny)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Školské_voľno
                    PamCas.Item(PamCas_SkolskeVolno)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Štrajk
                    PamCas.Item(PamCas_Strajk)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Výkon_funkcie
                    PamCas.Item(PamCas_VykonFunkcie)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
                    PamCas.Item(PamCas_Vazba)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Zánik_podporného_obdobia
                    PamCas.Item(PamCas_ZanikPodpornehoObdobia)(i) = in_pocet_hodin

                Case enumDruhNepritomnosti.Služobná_cesta
                    PamCas.Item(PamCas_SluzobnaCesta)(i) = in_pocet_hodin

            End Select
            ' Set for every day in the range whatever the kind, including ordered-leave days
            ' skipped above because row 0 was zero.
            PamCas.Item(PamCas_NepritomnySpolu)(i) = in_pocet_hodin
        Next

    End Sub

    ''' <summary>
    ''' Updates the insurance day dictionaries for the day range, but only for absence kinds whose
    ''' integer value is in the whitelist below. All other kinds leave both dictionaries untouched.
    ''' </summary>
    Private Sub UlozDniNemPoist(ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_DruhNepritomnosti As enumDruhNepritomnosti,
                                ByVal in_IndexOd As Integer, ByVal in_IndexDo As Integer)

        Dim lRepOd As Date = Nothing
        ' Wrapping the code in pipes makes the Contains test match whole entries only. For
        ' example, a code of 51 gives "|51|", which does not match inside "|514|".
        Dim lDruhNeprit As String = "|" & CInt(in_DruhNepritomnosti).ToString & "|"
        If Not ("|0|1|514|590|707|2|3|4|5|7|17|18|61|72|221|1014|1015|1017|1086|2046|3009|3010|").Contains(lDruhNeprit) Then
            Exit Sub
        End If

        ' Days in the range are zeroed in the sickness insurance dictionary, keyed by employee Oid
        ' and then employment relation Oid. The check covers only the outer employee key.
        If DictDniNemocenskehoPoistenia.ContainsKey(in_PracPomer.Zamestnanec.Oid) Then

            For i As Integer = in_IndexOd To in_IndexDo
                DictDniNemocenskehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid).Item(in_PracPomer.Oid).Item(i) = 0
            Next

        End If


        '/* obdobie nemocenskeho poistenia trva odo dňa nástupu do zamestnania
        ' * až do skončenia posledného dňa zamestnania vrátane dní
        ' * v ktorých trvá:
        ' *      -práceneschopnosť
        ' *      -materská dovolenka
        ' *      -karanténa
        ' *      -otcovská dovolenka
        ' *      -pracovný úraz
        ' *      -ošetrovanie
        ' * cez deň za ktorú hrozí zánik posledného podporného obdobia poistenec nemá nárok na ošetrovné a deň dňa zániku poistného vzťahu 
        ' */

        If DictDniZdravotnehoPoistenia.ContainsKey(in_PracPomer.Zamestnanec.Oid) Then

            ' Health insurance days become 1 for the listed sickness, maternity, injury and care
            ' kinds and 0 for every other whitelisted kind, so a later call for the same days
            ' overwrites an earlier one.
            For i As Integer = in_IndexOd To in_IndexDo
                Select Case in_DruhNepritomnosti
                    Case enumDruhNepritomnosti.Nemoc,
                         enumDruhNepritomnosti.Nemoc_BezNP,
                         enumDruhNepritomnosti.Nemoc_Kratenie_NP,
                         enumDruhNepritomnosti.Materské,
                         enumDruhNepritomnosti.Otcovské_materské,
                         enumDruhNepritomnosti.Nepracovný_úraz,
                         enumDruhNepritomnosti.Ošetrovné,
                         enumDruhNepritomnosti.Ošetrovné14d,
                         enumDruhNepritomnosti.Ošetrovné90d,
                         enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia,
                         enumDruhNepritomnosti.Pracovný_úraz,
                         enumDruhNepritomnosti.Zánik_podporného_obdobia
                        DictDniZdravotnehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid).Item(in_PracPomer.Oid).Item(i) = 1
                    Case Else
                        DictDniZdravotnehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid).Item(in_PracPomer.Oid).Item(i) = 0
                End Select

            Next
        End If
    End Sub

    ''' <summary>
    ''' Gives days with -1 in row 2 and positive row 0 the absence hours of the nearest following
    ''' day with nonzero row 0, or else of the nearest preceding one. At month edges it falls back
    ''' to absences stored for the adjacent month's working shift. It does nothing for
    ''' continuous-operation calendars, and nothing for monthly-paid relations unless the global
    ''' PreplacatSviatMesMzd setting is on.
    ''' </summary>
    Private Sub AbsenciaPredPoSviatku(ByVal in_PracPomer As tPamPracovnyPomer)

        If in_PracPomer?.Parametre?.PlanovaciKalendar?.NepretrzitaPrevadzka = True Then Exit Sub

        If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
            If PamNastaveniaGlobal.PreplacatSviatMesMzd = False Then
                Exit Sub
            End If
        End If

        Dim lPocetKalDniVMesiaci As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
        Dim lPrenosOfset As Integer = 1
        Dim lPrenos As Decimal = 0
        Dim lNajdene As Boolean = False
        Dim lObdobieOdDo As Date = Nothing
        Dim lPosledny As Date = Nothing
        Dim lPlanFond As Decimal = Nothing

        ' Read from the cached payroll record, so that record must already exist for this employee
        ' and relation before this runs.
        lPlanFond = DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid).Item(in_PracPomer.Oid).PlanovanyDennyFond

        ' Index 0 is included, and the upper bound equals the day count, so the arrays must have
        ' at least days+1 entries.
        For ix As Integer = 0 To lPocetKalDniVMesiaci

            lNajdene = False

            If PamCas.Item(2)(ix) = -1 AndAlso PamCas.Item(0)(ix) > 0 Then

                'NAJDENIE PRV DNA V MESIACI ALEBO PO VIACNASOBNOM SVIATKU
                If ix < lPocetKalDniVMesiaci Then
                    ' Walks forward past days whose row 0 is zero, stopping at the array end or
                    ' past the last day of the month.
                    Do Until ix + lPrenosOfset >= PamCas(0).Count OrElse PamCas.Item(0)(ix + lPrenosOfset) <> 0 OrElse ix + lPrenosOfset > lPocetKalDniVMesiaci
                        lPrenosOfset += 1
                    Loop

                    NastavAbsenciuCezSviatok(ix, lPrenosOfset, lNajdene)

                ElseIf ix = lPocetKalDniVMesiaci Then
                    ' On the last day there is no following day in this month, so the first day of
                    ' the next month is checked for a working shift. If it has an absence of kind
                    ' 17, 18 or 1015 starting that day, this day gets the planned daily fund as
                    ' Absencia.
                    lObdobieOdDo = New Date(Rok, Mesiac, 1).AddMonths(1)
                    lPosledny = VratPracovnuSmenu(lObdobieOdDo, 1, in_PracPomer)

                    If lPosledny > Date.MinValue Then
                        If CDec(EditUOW.Evaluate(GetType(tPamNepritomnost),
                            CriteriaOperator.Parse("Sum(1)"),
                            CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3} IN(17,18,1015)", "PracPomer", "Oid", "ObdobieOd", "DruhNepritomnosti"), in_PracPomer.Oid, lPosledny))) > 0 Then

                            PamCas.Item(PamCas_Absencia)(ix) = lPlanFond
                        End If
                    End If
                End If

                ' The backward search runs only when the forward copy found no positive absence
                ' hours.
                If lNajdene = False Then
                    'NAJDENIE POSLEDNEHO DNA V MESIACI
                    If ix > 1 Then
                        lPrenosOfset = -1
                        ' Walks backward to the nearest earlier day with nonzero row 0, stopping
                        ' once the index reaches 0 or below.
                        Do Until PamCas.Item(0)(ix + lPrenosOfset) <> 0 OrElse ix + lPrenosOfset <= 0
                            lPrenosOfset -= 1
                        Loop

                        NastavAbsenciuCezSviatok(ix, lPrenosOfset, lNajdene)

                    ElseIf ix = 1 Then
                        ' For day 1 the last day of the previous month is checked the same way.
                        ' For ix = 0 neither backward branch runs.
                        lObdobieOdDo = New Date(Rok, Mesiac, 1).AddDays(-1)
                        lPosledny = VratPracovnuSmenu(lObdobieOdDo, -1, in_PracPomer)

                        If lPosledny > Date.MinValue Then
                            If CDec(EditUOW.Evaluate(GetType(tPamNepritomnost),
                                CriteriaOperator.Parse("Sum(1)"),
                                CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3} IN(17,18,1015)", "PracPomer", "Oid", "ObdobieOd", "DruhNepritomnosti"), in_PracPomer.Oid, lPosledny))) > 0 Then

                                PamCas.Item(PamCas_Absencia)(ix) = lPlanFond
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies each of the three absence rows from day i+Ofset to day i when the source value is
    ''' positive. lNajdene is set if any copy happened. Rows without a positive source keep their
    ''' value at i.
    ''' </summary>
    Private Sub NastavAbsenciuCezSviatok(ByVal i As Integer, ByVal Ofset As Integer, ByRef lNajdene As Boolean)

        ' Guards only the upper end of the index, using the Absencia row's length for all three
        ' rows.
        If PamCas.Item(PamCas_Absencia).Length - 1 < i + Ofset Then Exit Sub

        Dim lAbsenciaPoSviatku As Decimal = PamCas.Item(PamCas_Absencia)(i + Ofset)
        If lAbsenciaPoSviatku > 0 Then
            PamCas.Item(PamCas_Absencia)(i) = lAbsenciaPoSviatku
            lNajdene = True
        End If

        Dim lAbsenciaPoSviatkuBezKrat As Decimal = PamCas.Item(PamCas_AbsenciaBezKrateniaDovolenky)(i + Ofset)
        If lAbsenciaPoSviatkuBezKrat > 0 Then
            PamCas.Item(PamCas_AbsenciaBezKrateniaDovolenky)(i) = lAbsenciaPoSviatkuBezKrat
            lNajdene = True
        End If

        Dim lAbsenciaPoSviatkuKratDov As Decimal = PamCas.Item(PamCas_AbsenciaKratenieDov2Dni)(i + Ofset)
        If lAbsenciaPoSviatkuKratDov > 0 Then
            PamCas.Item(PamCas_AbsenciaKratenieDov2Dni)(i) = lAbsenciaPoSviatkuKratDov
            lNajdene = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the planning-calendar day in a window of in_Smer days starting at in_OdDatum, taking
    ''' the earliest day going forward and the latest going backward, and only counting days with
    ''' DruhSmeny above -1. With in_Smer of 1 or -1, as called here, only in_OdDatum itself
    ''' qualifies. If no such day exists, the result is the default Date, which callers test against
    ''' Date.MinValue.
    ''' </summary>
    Private Function VratPracovnuSmenu(ByVal in_OdDatum As Date, ByVal in_Smer As Integer, ByVal in_PracPomer As tPamPracovnyPomer) As Date

        Dim lPosledny As Date = Nothing
        Dim lPlanovaciDni As XPCollectionSun = in_PracPomer.Parametre.PlanovaciKalendar.Dni

        If in_Smer > 0 Then
            ' The criteria and sorting are assigned on the collection obtained from the calendar's
            ' Dni property.
            lPlanovaciDni.Criteria = CriteriaOperator.Parse("OdDatum>=? And OdDatum<? And DruhSmeny>?", in_OdDatum, in_OdDatum.AddDays(in_Smer), -1)
        Else
            lPlanovaciDni.Criteria = CriteriaOperator.Parse("OdDatum>? And OdDatum<=? And DruhSmeny>?", in_OdDatum.AddDays(in_Smer), in_OdDatum, -1)
        End If

        Dim lSort As New SortingCollection
        If in_Smer > 0 Then
            lSort.Add(New SortProperty("OdDatum", SortingDirection.Ascending))
        Else
            lSort.Add(New SortProperty("OdDatum", SortingDirection.Descending))
        End If
        lPlanovaciDni.Sorting = lSort

        If lPlanovaciDni.Count > 0 Then
            lPosledny = CType(lPlanovaciDni(0), tPlanovaciKalendarDni).OdDatum
        End If

        Return lPosledny
    End Function

    ''' <summary>
    ''' Returns the planned daily hours for the month. It defaults to weekly UvazokHodin / 5, for
    ''' example 40 / 5 = 8. When the calendar has both hours and shift days in the month, it uses
    ''' their ratio instead: 160 hours over 22 days gives 7.2727, rounded to 7.27.
    ''' </summary>
    Private Function DajPlanovanyDennyFond(ByVal PracPomerParametre As tPamPracovnyPomerParametre) As Decimal

        Dim lPlanDenFond As Decimal = PracPomerParametre.UvazokHodin / 5
        Dim lConvPlanovaneHodiny As Decimal = CDec(EditUOW.Evaluate(GetType(tPlanovaciKalendarDni),
            CriteriaOperator.Parse(String.Format("Sum({0})", "PocetHodin")),
            CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And DoDatum<=?", PracPomerParametre.PlanovaciKalendar?.Oid, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)))))

        ' The hours sum above counts every calendar day in the month, but this day count includes
        ' only days with DruhSmeny above -1.
        Dim lConvPocetDni As Decimal = CDec(EditUOW.Evaluate(GetType(tPlanovaciKalendarDni),
            CriteriaOperator.Parse("Sum(1)"),
            CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And DoDatum<=? And DruhSmeny>?", PracPomerParametre.PlanovaciKalendar?.Oid, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), -1)))

        If lConvPlanovaneHodiny > 0 AndAlso lConvPocetDni > 0 Then
            lPlanDenFond = lConvPlanovaneHodiny / lConvPocetDni
        End If

        lPlanDenFond = Math.Round(lPlanDenFond, 2, MidpointRounding.AwayFromZero)

        Return lPlanDenFond
    End Function
    ''' <summary>
    ''' Splits the counted days of the month's first payroll records (Prvy = True, selected by the
    ''' instance's Mesiac and Rok) between employees without and with the listed reduced-health
    ''' states. It can be limited to insurers whose name contains in_Poistovna.
    ''' </summary>
    Public Sub PocetZapocitanychDni(ByVal in_Rok As Integer, ByVal in_Mesiac As Integer, ByRef in_ZapocitaneDniZamestnanciBezZP As Integer, ByVal in_ZapocitaneDniZamestnanciSoZP As Integer, Optional ByVal in_Poistovna As String = Nothing)
        Dim lZapocDni As Integer = 0
        Dim lCol As New XPCollectionSun(EditUOW, GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Prvy=? And Mesiac=? and Rok=?", True, Mesiac, Rok))

        in_ZapocitaneDniZamestnanciBezZP = 0
        ' Both totals are reset before accumulation, so the method does not add to the values
        ' passed in.
        in_ZapocitaneDniZamestnanciSoZP = 0

        For Each Mzda As tPamMzdyVypocet In lCol

            If Not String.IsNullOrEmpty(in_Poistovna) AndAlso
                Not Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.Nazov.Contains(in_Poistovna) Then

                Continue For

            End If

            ' lZapocDni is handed to ZistiSubehTlac for each record and its value after the call
            ' is added to one of the totals.
            ZistiSubehTlac(Mzda.PracPomer.Zamestnanec, lZapocDni)

            If Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_40_70_percent And
                Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent And
                Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod And
                Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek And
                Mzda.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou Then

                ' Everyone not in the five listed disability or reduced-contribution states counts
                ' toward the BezZP total.
                in_ZapocitaneDniZamestnanciBezZP += lZapocDni
            Else
                in_ZapocitaneDniZamestnanciSoZP += lZapocDni
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the minimum hourly rate rounded to 4 decimals. The rate is looked up from global
    ''' settings named by difficulty level (StupenNarocnosti, 0 treated as 1) and by hour regime,
    ''' which is 3 or 2 when UvazokHodinZP matches Rezim3Hod or Rezim2Hod and 1 otherwise.
    ''' </summary>
    Private Function MinimalnaHodinovaSadzba(ByVal in_PracPomer As tPamPracovnyPomer, Optional ByVal in_StvrtrocnyPriemer As Boolean = False, Optional ByVal lRocnaUzavierka As Boolean = False) As Decimal

        Dim lMinSadzba As Decimal = 0
        Dim lRezim As Integer = 1
        Dim lPracPomerParam As tPamPracovnyPomerParametre = in_PracPomer.Parametre
        Dim lStupenNarocnosti As Integer = lPracPomerParam.StupenNarocnosti
        Dim lPlanDenFond As Decimal

        If lRocnaUzavierka Then
            ' During annual closing the daily fund is recalculated from the calendar, because the
            ' cached payroll record may not be available.
            lPlanDenFond = DajPlanovanyDennyFond(in_PracPomer.Parametre)
        Else
            lPlanDenFond = DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid).Item(in_PracPomer.Oid).PlanovanyDennyFond
        End If

        If lPracPomerParam.UvazokHodinZP = PamNastaveniaGlobal.Rezim3Hod Then
            lRezim = 3
        ElseIf lPracPomerParam.UvazokHodinZP = PamNastaveniaGlobal.Rezim2Hod Then
            lRezim = 2
        End If

        If lStupenNarocnosti = 0 Then lStupenNarocnosti = 1

        ' Selects contract types by substring of the enum member name, so renaming enum members
        ' changes which relations take this path.
        If lPracPomerParam.DruhPracovnehoPomeru.ToString.Contains("ohod") OrElse lPracPomerParam.DruhPracovnehoPomeru.ToString.Contains("cvik") Then

            If lPracPomerParam.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný Then
                ' Monthly-paid agreements start from MinHodinovaTarifa if the month has any
                ' working days, otherwise from 0. The result is then raised to at least
                ' StupNaroc{level}Rezim{regime}, for example StupNaroc2Rezim1, and returned
                ' without the later steps.
                If DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), lPlanDenFond, False, False) * 8 > 0 Then
                    lMinSadzba = PamNastaveniaGlobal.MinHodinovaTarifa
                Else
                    lMinSadzba = 0
                End If

                Dim Minicko As Decimal = PamNastaveniaGlobal.GetMemberValue(String.Format("StupNaroc{0}Rezim{1}", lStupenNarocnosti, lRezim))

                lMinSadzba = Math.Round(lMinSadzba, 4, MidpointRounding.AwayFromZero)
                If lMinSadzba < Minicko Then lMinSadzba = Minicko
                Return lMinSadzba
            Else
                ' Other agreements fall through to the general path with regime 1 and level 1.
                lRezim = 1
                lStupenNarocnosti = 1
            End If

        End If

        If lPracPomerParam.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný AndAlso in_StvrtrocnyPriemer = False Then
            Dim lStupNaroc As String = "StupNarocKoef{0}"
            lStupNaroc = lStupNaroc.Replace("{0}", lStupenNarocnosti.ToString)
            ' Monthly-paid relations outside the quarterly-average case take StupNarocEur{level},
            ' scale it by contracted hours over regime hours (or over 40 when UvazokHodinZP is 0),
            ' and divide by the helper's monthly value. For example, 800 × 30 / 40 = 600, and 600
            ' / 120 = 5.
            lMinSadzba = PamNastaveniaGlobal.GetMemberValue(String.Format("StupNarocEur{0}", lStupenNarocnosti))
            lMinSadzba = lMinSadzba * CDec(IIf(lPracPomerParam.UvazokHodinZP > 0, lPracPomerParam.UvazokHodin / lPracPomerParam.UvazokHodinZP, lPracPomerParam.UvazokHodin / 40))

            Dim lDenFond As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), lPlanDenFond, True, False)
            If lDenFond > 0 Then
                lMinSadzba = lMinSadzba / lDenFond
            Else
                lMinSadzba = 0
            End If

        Else
            Dim lRezim2 As String = "Rezim{2}Hod"
            lRezim2 = lRezim2.Replace("{2}", lRezim.ToString)
            ' The regime rate applies only when the matching Rezim{regime}Hod setting is positive;
            ' otherwise the minimum is 0.
            Dim lHmm As Decimal = PamNastaveniaGlobal.GetMemberValue(lRezim2)
            If lHmm > 0 Then
                lMinSadzba = PamNastaveniaGlobal.GetMemberValue(String.Format("StupNaroc{0}Rezim{1}", lStupenNarocnosti, lRezim))
            Else
                lMinSadzba = 0
            End If
        End If

        MinimalnaHodinovaSadzba = Math.Round(lMinSadzba, 4, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Adds the codes of each enabled global allowance setting to ListOfNezvysovat, creating the
    ''' list when it is Nothing. Entries are appended without a duplicate check, so a second call
    ''' repeats them.
    ''' </summary>
    Private Sub NastavNezvysovat()
        Dim lNastGl As tNastaveniaPamGlobal = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        If IsNothing(ListOfNezvysovat) Then
            ListOfNezvysovat = New List(Of String)
        End If

        If lNastGl.PriplatokZaVedenie Then ListOfNezvysovat.Add("M808")
        If lNastGl.PriplatokZaNepodnikanie Then ListOfNezvysovat.Add("M809")
        If lNastGl.OsobitnyPriplatok Then ListOfNezvysovat.Add("M810")
        If lNastGl.PriplatokTriednehoUcitela Then
            ListOfNezvysovat.Add("M2_809")
            ListOfNezvysovat.Add("M1_009")
        End If
        If lNastGl.PriplatokKreditovy Then
            ListOfNezvysovat.Add("M1_112")
            ListOfNezvysovat.Add("M1_012")
        End If
        If lNastGl.InePriplatky Then ListOfNezvysovat.Add("M802")
        If lNastGl.Premie Then ListOfNezvysovat.Add("M803")
        If lNastGl.OsobneOhodnotenie Then ListOfNezvysovat.Add("M801")
        If lNastGl.DochadzkovaPremia Then ListOfNezvysovat.Add("M2_0116")
        If lNastGl.PriplatokPZaOZ Then
            ListOfNezvysovat.Add("M1_111")
            ListOfNezvysovat.Add("M1_011")
            ListOfNezvysovat.Add("M3_111")
            ListOfNezvysovat.Add("M3_011")
        End If

    End Sub

    ''' <summary>
    ''' Returns a new unit of work for the application data registered under key "year;1;app type".
    ''' If the key is missing, the window is generated first. If the key is still missing
    ''' afterwards, Nothing is returned. The caller receives the new unit of work and this method
    ''' does not dispose it.
    ''' </summary>
    Public Function VytvorUOWPodlaRoka(ByVal in_Rok As Integer, ByVal in_AppTyp As eAplikaciaTyp) As UnitOfWorkEcoSun
        VytvorUOWPodlaRoka = Nothing

        Dim lROTkluc As String = $"{in_Rok};1;{CInt(in_AppTyp)}"

        If AplikaciaData.ROTDict.ROT.ContainsKey(lROTkluc) = False Then
            DirectCast(AplikaciaData.odkazAplikaciaWin, AplikaciaWin).SpolocneAppWin.GenerujAppWin(lROTkluc, True)
        End If

        If AplikaciaData.ROTDict.ROT.ContainsKey(lROTkluc) Then
            Dim lAppData As AplikaciaData = DirectCast(AplikaciaData.odkazAplikaciaWin, AplikaciaWin).oAplikaciaMain.ApWinDict.Item(lROTkluc).AplikaciaData
            VytvorUOWPodlaRoka = New UnitOfWorkEcoSun(lAppData)
        End If
    End Function

    ''' <summary>
    ''' Before disposing EditUOW, the application's current year and month are set back to the
    ''' values saved in lPushAktualnyRok and lPushAktualnyMesiac. This runs only when disposing and
    ''' EditUOW exists. disposedValue is set even on a non-disposing call, so later calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If EditUOW IsNot Nothing Then
                    DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lPushAktualnyRok
                    DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lPushAktualnyMesiac

                    EditUOW.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic Dispose pre správne implementovať vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Neodstraňujte tento kód. Vložte kód for Dispose v rámci metódy Dispose(disposing As Boolean) vyššie.
        Dispose(True)
        ' Prevents the finalizer from running again once disposal has already been done
        ' explicitly.
        GC.SuppressFinalize(Me)
    End Sub

End Class

End Namespace
