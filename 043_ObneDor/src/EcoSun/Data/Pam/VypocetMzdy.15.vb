' Computes monthly payroll helper values for one employee's employment relationships: how many
' days their relationships run at the same time, insurance day counts, a capped deductible amount,
' fund prefix strings and the employee's total contributions. ZistiSubeh and
' ZistiSubehUlynuleMesiace walk every day of a month and ask VylucenaPrerusenaDobaTentoDen whether
' an absence excludes or interrupts that day. They mark active days in a grid of relationships by
' days, then rebuild the shared SubehPracovnePomery dictionary with one entry per relationship Oid
' plus a "Spolu" total. Both clear SubehPracovnePomery first, so the last one called decides its
' contents. Records are read through the XPO unit of work EditUOW.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

#Region "Premenne pre vyplnovanie atributov objektu"

        'Subehy pre jednotlive pracovne pomery, ktore su soucastou odpocitatelnych poloziek

#End Region


        Private Function DajMaximalnuOdpocitatelnuPolozku(ByRef in_PracPomer As tPamPracovnyPomer, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer, ByRef in_VZ As Decimal) As Decimal
            Dim VratenaSuma As Decimal
            VratenaSuma = 0

            Dim in_OOPNaPoistovnu As Decimal
            ' The period key is the year followed by the month padded to two digits, so month 3 of
            ' year Y becomes the integer Y03.
            in_OOPNaPoistovnu = DatoveFunkciePAM.DajOOPpreSocialnuPoistovnu(CInt(in_Rok & CStr(in_Mesiac).PadLeft(2, "0"c)))

            Dim OdvedenaZaTenTentoMesiac As Decimal
            ' For the month given by PushRok and PushMesiac nothing counts as already applied; any
            ' other month sums UplatneneOOP from irregular social insurance statements of this
            ' relationship that go back to that year and month, leaving out rows whose Mesiac
            ' equals PushMesiac. A Nothing result converts to 0.
            If in_Rok = PushRok And in_Mesiac = PushMesiac Then
                OdvedenaZaTenTentoMesiac = 0
            Else
                OdvedenaZaTenTentoMesiac = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "UplatneneOOP")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}<>?", "PracovnyPomer", "RokSpatne", "MesiacSpatne", "Mesiac"), in_PracPomer.Oid, in_Rok, in_Mesiac, PushMesiac)), Decimal)
            End If

            ' The result is the smaller of in_VZ and the amount still left. With an amount of 100,
            ' 30 already applied and in_VZ 50, the result is 50; with in_VZ 90 it is 70.
            If in_VZ < (in_OOPNaPoistovnu - OdvedenaZaTenTentoMesiac) Then
                in_OOPNaPoistovnu = in_VZ
                VratenaSuma = in_OOPNaPoistovnu
            Else
                VratenaSuma = (in_OOPNaPoistovnu - OdvedenaZaTenTentoMesiac)
            End If

            ' If more was already applied than the amount (100 against 120), the remainder is -20
            ' and is raised to 0 here; a negative in_VZ also ends as 0.
            If VratenaSuma < 0 Then
                VratenaSuma = 0
            End If

            Return VratenaSuma
        End Function
        Private Function DajStringFonduSP(ByVal in_FondSP As enumFondSP) As String
            Dim vratenaHodnota As String
            ' Any fund value not listed below keeps this default "Sp".
            vratenaHodnota = "Sp"

            ' The returned codes match the leading parts of this class's field names such as
            ' NpOdvodZamestnanec, SpOdvodZamestnanec and PvnOdvodZamestnanec.
            Select Case in_FondSP
                Case enumFondSP.Nemocenské
                    vratenaHodnota = "Np"
                Case enumFondSP.Starobné
                    vratenaHodnota = "Sp"
                Case enumFondSP.Invalidné
                    vratenaHodnota = "Ip"
                ' Both of these fund values share the code "Pvn".
                Case enumFondSP.VNezamestnanosti, enumFondSP.FinPodpora
                    vratenaHodnota = "Pvn"
                Case enumFondSP.Úrazové
                    vratenaHodnota = "Up"
                Case enumFondSP.Garančné
                    vratenaHodnota = "Gp"
                Case enumFondSP.RezervnýFond
                    vratenaHodnota = "Rfs"
            End Select
            Return vratenaHodnota
        End Function
        ''' <summary>
        ''' Metoda, ktora zisti subehy pre jednotlive pracovné pomery.
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub ZistiSubeh(in_Zamestnanec As Guid)
            ' Row 0 counts how many relationships are active on each day, and row k marks the k-th
            ' relationship in the employee's DictPamMzdyVypocet, so the array has Count + 1 rows.
            ' Each row has PocetKalendarnychDni slots; this value must be at least the number of
            ' days in Mesiac or the day index overflows.
            Dim PomocnePolePomeru(0 To DictPamMzdyVypocet(in_Zamestnanec).Count)() As Integer
            SubehPracovnePomery.Clear()

            Dim VylucenaDoba As Boolean
            Dim PrerusenaDoba As Boolean

            Dim l_PocetKalendarnychDni As Integer = PocetKalendarnychDni - 1

            For i = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count
                PomocnePolePomeru(i) = New Integer(l_PocetKalendarnychDni) {}
            Next

            Dim Pomocny As Integer
            Pomocny = 1

            ' Relationships are taken by position, and the same position later matches the keys
            ' used in SubehPracovnePomery.
            For i = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1
                Dim P_PracPomer As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Key)), tPamPracovnyPomer)

                Dim DatumDnesny As New Date(Rok, Mesiac, 1)
                Do While DatumDnesny.Month = Mesiac
                    VylucenaDoba = False
                    PrerusenaDoba = False
                    For Each l_Nepri As tPamNepritomnost In P_PracPomer.Nepritomnost
                        ' An absence covers the day when it has started and either ends on or
                        ' after the day or has the default Date as its end. The flags are shared
                        ' across all absences of the day, so one absence that sets a flag is
                        ' enough.
                        If l_Nepri.ObdobieOd <= DatumDnesny And (l_Nepri.ObdobieDo >= DatumDnesny Or l_Nepri.ObdobieDo = CDate(Nothing)) Then
                            Call VylucenaPrerusenaDobaTentoDen(DatumDnesny, l_Nepri, VylucenaDoba, PrerusenaDoba)
                        End If
                    Next


                    ' A day counts only if no absence excluded or interrupted it and it lies
                    ' between Zaciatok and Koniec, where a default Koniec means open-ended.
                    If Not VylucenaDoba And Not PrerusenaDoba And P_PracPomer.Zaciatok <= DatumDnesny And (P_PracPomer.Koniec = CDate(Nothing) Or P_PracPomer.Koniec >= DatumDnesny) Then
                        ' A relationship whose TypZamestnancaSPcislo is 2 and whose gross wage is
                        ' zero adds no days to any row.
                        If Not (P_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 2 AndAlso DictPamMzdyVypocet(in_Zamestnanec)(DictPamMzdyVypocet(in_Zamestnanec).Keys(i)).HrubaMzda = 0) Then
                            PomocnePolePomeru(0)(DatumDnesny.Day - 1) += 1
                            PomocnePolePomeru(Pomocny)(DatumDnesny.Day - 1) += 1
                        End If
                    End If
                    DatumDnesny = DatumDnesny.AddDays(1)
                Loop
                Pomocny += 1
                Dim l_PracPomer As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Value
                ' PocDni becomes the counted days minus the value it held before, and the entry is
                ' written back under its own key.
                l_PracPomer.PocDni = PomocnePolePomeru(Pomocny - 1).Sum - l_PracPomer.PocDni
                DictPamMzdyVypocet(in_Zamestnanec).Item(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Key) = l_PracPomer
            Next


            ' For every row, a day active in that row counts as concurrent when row 0 shows more
            ' than one relationship that day, otherwise as outside concurrence. Example: in a
            ' 30-day month with A active on days 1 to 20 and B on days 11 to 30, A and B each get
            ' 10 concurrent and 10 other days, and "Spolu" gets 10 and 20.
            For Pomocny = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count
                Dim SubehPP As New SubehPracovnehoPomeru

                For i = 0 To l_PocetKalendarnychDni
                    If PomocnePolePomeru(Pomocny)(i) > 0 Then
                        If PomocnePolePomeru(0)(i) > 1 Then
                            SubehPP.PocetDniSubehu += 1
                        Else
                            SubehPP.pocetDniMimoSubeh += 1
                        End If
                    End If
                Next
                If Pomocny = 0 Then
                    SubehPracovnePomery.Add("Spolu", SubehPP)
                Else
                    SubehPracovnePomery.Add(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(Pomocny - 1).Key.ToString, SubehPP)
                End If
            Next

            Dim maxDniZPZNemocenskeho As Integer = 0
            If DictDniNemocenskehoPoistenia.ContainsKey(in_Zamestnanec) Then
                ' For each index from 1 up to PamCas_NariadeneVolno80PercZamestnavatelom, the
                ' largest value among the employee's entries is taken and those maxima are added.
                ' Values 5 and 8 at index 1 and 3 and 0 at index 2 give 8 + 3 = 11.
                For Obed = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                    Dim MaxDniZaTentoObed As Integer = 0
                    For Pomocny = 0 To DictDniNemocenskehoPoistenia(in_Zamestnanec).Count - 1
                        If DictDniNemocenskehoPoistenia(in_Zamestnanec).Values(Pomocny)(Obed) > MaxDniZaTentoObed Then
                            MaxDniZaTentoObed = DictDniNemocenskehoPoistenia(in_Zamestnanec).Values(Pomocny)(Obed)
                        End If
                    Next
                    maxDniZPZNemocenskeho += (MaxDniZaTentoObed)
                Next
            End If

            ' Every relationship receives the same total; an employee with no entry in
            ' DictDniNemocenskehoPoistenia gets 0.
            For i = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count - 1
                Dim l_PamMzdy As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Value
                l_PamMzdy.DniNemPoistSpoluZaPracPomery = maxDniZPZNemocenskeho
                DictPamMzdyVypocet(in_Zamestnanec).Item(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Key) = l_PamMzdy
            Next


            ' Built the same way as the sickness total, but from DictDniZdravotnehoPoistenia.
            Dim maxDniZPZZdravotneho As Integer = 0
            If DictDniZdravotnehoPoistenia.ContainsKey(in_Zamestnanec) Then
                For Obed = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                    Dim MaxDniZaTentoObed As Integer = 0
                    For Pomocny = 0 To DictDniZdravotnehoPoistenia(in_Zamestnanec).Count - 1
                        If DictDniZdravotnehoPoistenia(in_Zamestnanec).Values(Pomocny)(Obed) > MaxDniZaTentoObed Then
                            MaxDniZaTentoObed = DictDniZdravotnehoPoistenia(in_Zamestnanec).Values(Pomocny)(Obed)
                        End If
                    Next
                    maxDniZPZZdravotneho += (MaxDniZaTentoObed)
                Next
            End If


            For i = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count - 1
                Dim l_PamMzdyVypocet As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Value
                ' The existing health insurance day count is kept only when the relationship has
                ' gross wage, no hours worked, a nonzero count and the combined maximum is 0; in
                ' every other case it is replaced by the maximum.
                If Not (l_PamMzdyVypocet.HrubaMzda > 0 AndAlso l_PamMzdyVypocet.OdpracovaneHodiny = 0 AndAlso l_PamMzdyVypocet.DniZdravotnePoistenie <> 0 AndAlso maxDniZPZZdravotneho = 0) Then
                    l_PamMzdyVypocet.DniZdravotnePoistenie = maxDniZPZZdravotneho
                End If
                DictPamMzdyVypocet(in_Zamestnanec).Item(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(i).Key) = l_PamMzdyVypocet
            Next
        End Sub
        ''' <summary>
        ''' Metoda, ktora zisti subehy za úplne mesiace
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub ZistiSubehUlynuleMesiace(in_Zamestnanec As Guid, Optional in_Rok As Integer = 0, Optional in_Mesiac As Integer = 0)

            ' Non-positive arguments fall back to the Rok and Mesiac fields, and the grid is sized
            ' by the actual day count of the chosen month. Unlike ZistiSubeh, it does not change
            ' PocDni or insurance day counts and applies no TypZamestnancaSPcislo filter.
            Dim lv_Rok As Integer = Rok
            Dim lv_Mesiac As Integer = Mesiac

            If in_Rok > 0 Then
                lv_Rok = in_Rok
            End If
            If in_Mesiac > 0 Then
                lv_Mesiac = in_Mesiac
            End If

            SubehPracovnePomery.Clear()

            Dim VylucenaDoba As Boolean
            Dim PrerusenaDoba As Boolean

            Dim l_PocetKalendarnychDni As Integer = DajPocetKalendarnychDniVMesiaci(lv_Mesiac, lv_Rok) - 1

            'Zistim platné PP v tomto mesiaci odmena
            Dim l_PracovnePomery = dcx_PracPomer.Where(Function(a) a.Zamestnanec.Oid = in_Zamestnanec _
                                                            And a.Zaciatok <= New Date(lv_Rok, lv_Mesiac, 1) _
                                                            And a.Koniec >= New Date(lv_Rok, lv_Mesiac, 1)).Select(Function(a) a.Oid).ToList

            ' When no relationship qualifies, the method returns with SubehPracovnePomery empty,
            ' without even a "Spolu" entry.
            If l_PracovnePomery.Count = 0 Then
                'Nemam akyekoľvek PP vrátim prázdny
                Exit Sub
            End If

            ' Same grid layout as in ZistiSubeh: row 0 totals, row k for the k-th qualifying
            ' relationship.
            Dim PomocnePolePomeru(0 To l_PracovnePomery.Count)() As Integer

            For i = 0 To l_PracovnePomery.Count
                PomocnePolePomeru(i) = New Integer(l_PocetKalendarnychDni) {}
            Next

            Dim Pomocny As Integer
            Pomocny = 1

            For i = 0 To l_PracovnePomery.Count - 1
                Dim P_PracPomer As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", l_PracovnePomery(i))), tPamPracovnyPomer)

                Dim DatumDnesny As New Date(lv_Rok, lv_Mesiac, 1)
                Do While DatumDnesny.Month = lv_Mesiac
                    VylucenaDoba = False
                    PrerusenaDoba = False
                    For Each l_Nepri As tPamNepritomnost In P_PracPomer.Nepritomnost
                        If l_Nepri.ObdobieOd <= DatumDnesny And (l_Nepri.ObdobieDo >= DatumDnesny Or l_Nepri.ObdobieDo = CDate(Nothing)) Then
                            Call VylucenaPrerusenaDobaTentoDen(DatumDnesny, l_Nepri, VylucenaDoba, PrerusenaDoba)
                        End If
                    Next

                    If Not VylucenaDoba And Not PrerusenaDoba And P_PracPomer.Zaciatok <= DatumDnesny And (P_PracPomer.Koniec = CDate(Nothing) Or P_PracPomer.Koniec >= DatumDnesny) Then

                        PomocnePolePomeru(0)(DatumDnesny.Day - 1) += 1
                        PomocnePolePomeru(Pomocny)(DatumDnesny.Day - 1) += 1
                    End If
                    DatumDnesny = DatumDnesny.AddDays(1)
                Loop
                Pomocny += 1

            Next


            ' Concurrence is counted the same way as in ZistiSubeh, and the entries are keyed by
            ' the relationship Oid text plus "Spolu".
            For Pomocny = 0 To l_PracovnePomery.Count
                Dim SubehPP As New SubehPracovnehoPomeru

                For i = 0 To l_PocetKalendarnychDni
                    If PomocnePolePomeru(Pomocny)(i) > 0 Then
                        If PomocnePolePomeru(0)(i) > 1 Then
                            SubehPP.PocetDniSubehu += 1
                        Else
                            SubehPP.pocetDniMimoSubeh += 1
                        End If
                    End If
                Next
                If Pomocny = 0 Then
                    SubehPracovnePomery.Add("Spolu", SubehPP)
                Else
                    SubehPracovnePomery.Add(l_PracovnePomery(Pomocny - 1).ToString, SubehPP)
                End If
            Next


        End Sub
        ''' <summary>
        ''' Sets flags by reference and never clears the exclusion flag, so a caller looping over
        ''' several absences gets True if any of them excluded the day. The interruption flag can be
        ''' cleared again by an hourly absence of the last group below. Kinds not listed leave both
        ''' flags as they were.
        ''' </summary>
        Private Sub VylucenaPrerusenaDobaTentoDen(ByVal in_Den As Date, _
                                                  ByVal in_Nepritomnost As tPamNepritomnost, _
                                                  ByRef in_VylucenaDoba As Boolean, _
                                                  ByRef in_DobaPrerusenia As Boolean)
            ' With no absence, both flags keep the values the caller passed in.
            If IsNothing(in_Nepritomnost) Then
                Exit Sub
            End If

            Select Case in_Nepritomnost.DruhNepritomnosti
                Case enumDruhNepritomnosti.Nemoc, enumDruhNepritomnosti.Nepracovný_úraz, enumDruhNepritomnosti.Pracovný_úraz, enumDruhNepritomnosti.Nemoc_BezNP, enumDruhNepritomnosti.Nemoc_Kratenie_NP
                    in_VylucenaDoba = True
                Case enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Otcovské_materské, enumDruhNepritomnosti.Otcovské_materské_bezDavky
                    '"v rámci materskej neprerušuje výpočtový subeh mesiaca aj keď materská môže byť svojím výpočtom "napriek" tomu mimo výpočtového subehu, napr. polovica týždňa
                Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia
                    in_VylucenaDoba = True

                Case enumDruhNepritomnosti.Štrajk
                    'Tak kazdy obed co je strajk "PRERUSUJE a VLUCUJE"
                    in_VylucenaDoba = True
                    in_DobaPrerusenia = True

                ' Day counts start from the absence's own ObdobieOd, not from the month. Starting
                ' on day 1, days 1 to 10 are excluded and from day 11 the period counts as
                ' interrupted.
                Case enumDruhNepritomnosti.Ošetrovné
                    If in_Nepritomnost.ObdobieOd.AddDays(9) < in_Den Then
                        in_DobaPrerusenia = True
                    Else
                        in_VylucenaDoba = True
                    End If

                ' Same rule with a 14-day limit: days 1 to 14 of the absence are excluded, later
                ' days interrupt.
                Case enumDruhNepritomnosti.Ošetrovné14d
                    If in_Nepritomnost.ObdobieOd.AddDays(13) < in_Den Then
                        in_DobaPrerusenia = True
                    Else
                        in_VylucenaDoba = True
                    End If

                ' The limit shrinks by the days already used in an earlier period. With 30 such
                ' days the offset is 59, so the first 60 days are excluded; above 89 used days the
                ' offset goes negative and every covered day interrupts.
                Case enumDruhNepritomnosti.Ošetrovné90d
                    If in_Nepritomnost.ObdobieOd.AddDays(CDbl(89 - Osetrovne90DniMinuleObdobie)) < in_Den Then
                        in_DobaPrerusenia = True
                    Else
                        in_VylucenaDoba = True
                    End If

                Case enumDruhNepritomnosti.Rodičovská_dovolenka, enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky, enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni, enumDruhNepritomnosti.Výkon_funkcie, enumDruhNepritomnosti.Zánik_podporného_obdobia, enumDruhNepritomnosti.Väzba_a_odňatie_slobody, enumDruhNepritomnosti.Neplatené_voľno, enumDruhNepritomnosti.Absencia, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                    '"PRERUSUJE ale nevylucuje pociatky, koncovky odmeny"


                    If in_Nepritomnost.HodinovaNepritomnost Then
                        'Len ak sa jedna o hodinovu absenciu tak nezatrhnem, ale len ak caast DP
                        in_DobaPrerusenia = False
                    Else
                        ' Whole-day absences of these kinds interrupt without excluding; an hourly
                        ' one clears an interruption set earlier for the same day.
                        in_DobaPrerusenia = True
                    End If

            End Select
        End Sub

#Region "atributy objektu docasne"

        ''' <summary>
        ''' Adds up every employee-side health and social contribution of one calculation, including
        ''' the minimum top-up, dividend health insurance, refunds from earlier years and the BPD
        ''' variants. No Up, Gp or Rfs fields are included, and the argument is only read.
        ''' </summary>
        Private Function PoistneZamestnanecSpolu(ByRef in_Pammzdyvypocet As PamMzdyVypocet) As Decimal

            Return in_Pammzdyvypocet.ZdravotnePoistenieZamestnanec + in_Pammzdyvypocet.DopocetDoMinPreZPZnec _
                + in_Pammzdyvypocet.ZdravotnePoistenieZamestnanecDividendy + in_Pammzdyvypocet.NpOdvodZamestnanec _
                + in_Pammzdyvypocet.SpOdvodZamestnanec + in_Pammzdyvypocet.OspOdvodZamestnanec _
                + in_Pammzdyvypocet.IpOdvodZamestnanec + in_Pammzdyvypocet.PvnOdvodZamestnanec _
                + in_Pammzdyvypocet.VratenePoistneZPredchRokovZamestnanec + in_Pammzdyvypocet.ZdravotnePoistenieBPDZamestnanec _
                + in_Pammzdyvypocet.NpOdvodBPDZamestnanec + in_Pammzdyvypocet.SpOdvodBPDZamestnanec _
                + in_Pammzdyvypocet.OspOdvodBPDZamestnanec + in_Pammzdyvypocet.IpOdvodBPDZamestnanec _
                + in_Pammzdyvypocet.PvnOdvodBPDZamestnanec
        End Function

#End Region

    End Class

End Namespace
