' Works out monthly payroll figures for an employee who may hold several employment relationships
' in the same month. These are: the deductible amount still available for social insurance, the
' short prefix of an insurance fund, day-by-day overlap of employments, and the employee's total
' insurance deductions. ZistiSubeh and ZistiSubehUlynuleMesiace both clear and refill the shared
' SubehPracovnePomery dictionary. They walk every calendar day per employment and ask
' VylucenaPrerusenaDobaTentoDen whether an absence makes that day uncountable. ZistiSubeh also
' rewrites the employee's entries in DictPamMzdyVypocet, so that dictionary must already hold the
' employee before it is called.
Imports DevExpress.Utils.Differencing
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports TaxisDrvAPI
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Used in ZistiSubeh as the highest day-type index scanned in the per-employment health and
    ''' sickness insurance day arrays, so indexes 1 through 31 inclusive are summed.
    ''' </summary>
    Private Const PamCas_NariadeneVolno80PercZamestnavatelom As Integer = 31

    ''' <summary>
    ''' Returns the deductible amount for in_Rok/in_Mesiac, capped by in_VZ and reduced by what
    ''' later supplementary reports already claimed for that same month; it never returns less than
    ''' 0.
    ''' </summary>
    Private Function DajMaximalnuOdpocitatelnuPolozku(ByRef in_PracPomer As tPamPracovnyPomer, in_Rok As Integer, in_Mesiac As Integer, ByRef in_VZ As Decimal) As Decimal

        DajMaximalnuOdpocitatelnuPolozku = 0
        'Vo vypočítanej mzde v mesiaci UP zohoľadním príp. aj dodatočný výpočet z min. rokov
        Dim lv_OOP As Decimal = DatoveFunkciePAM.DajOOPpreSocialnuPoistovnu(CInt(in_Rok & CStr(in_Mesiac).PadLeft(2, "0")))
        Dim lv_VZUplatnENE As Decimal
        ' For the push period itself nothing has been claimed yet. For any other month,
        ' UplatneneOOP is summed over this employment's supplementary rows filed back to that
        ' month, excluding rows of the current push month; a null sum becomes 0 through CType.
        If in_Rok = Me.PushRok AndAlso in_Mesiac = Me.PushMesiac Then
            lv_VZUplatnENE = 0
        Else
            lv_VZUplatnENE = CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", NameOf(tVykazSocPoistPrilNepravidelny.UplatneneOOP))),
                         CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}<>?", NameOf(tVykazSocPoistPrilNepravidelny.PracovnyPomer), NameOf(tVykazSocPoistPrilNepravidelny.RokSpatne), NameOf(tVykazSocPoistPrilNepravidelny.MesiacSpatne), NameOf(tVykazSocPoistPrilNepravidelny.Mesiac)), in_PracPomer.Oid, in_Rok, in_Mesiac, Me.PushMesiac)), Decimal)
        End If
        ' Example: OOP 1000 and 300 already claimed leave 700; in_VZ 500 is below that, so 500 is
        ' returned, while in_VZ 900 returns 700.
        If in_VZ < (lv_OOP - lv_VZUplatnENE) Then
            'max pol v mesiaci kedzie vysla vypoctom vyska zamestnanca = uctuje sa cele
            lv_OOP = in_VZ
            DajMaximalnuOdpocitatelnuPolozku = lv_OOP
        Else
            DajMaximalnuOdpocitatelnuPolozku = lv_OOP - lv_VZUplatnENE
        End If
        ' If earlier claims exceeded the OOP (e.g. 1200 against 1000), the remainder is -200 and
        ' is raised to 0 here; a negative in_VZ is clamped the same way.
        If DajMaximalnuOdpocitatelnuPolozku < 0 Then
            DajMaximalnuOdpocitatelnuPolozku = 0
        End If

    End Function

    ''' <summary>
    ''' Maps a fund to the same prefixes used on PamMzdyVypocet fields such as NpOdvodZamestnanec;
    ''' any value not listed keeps the default "Sp".
    ''' </summary>
    Private Function DajStringFonduSP(ByVal in_FondSP As enumFondSP) As String

        Dim lv_strFond As String = "Sp"

        Select Case in_FondSP
            Case enumFondSP.Nemocenské
                lv_strFond = "Np"
            Case enumFondSP.Starobné
                lv_strFond = "Sp"
            Case enumFondSP.Invalidné
                lv_strFond = "Ip"
            ' Both the unemployment fund and financial support share one prefix.
            Case enumFondSP.VNezamestnanosti, enumFondSP.FinPodpora
                lv_strFond = "Pvn"
            Case enumFondSP.Úrazové
                lv_strFond = "Up"
            Case enumFondSP.Garančné
                lv_strFond = "Gp"
            Case enumFondSP.RezervnýFond
                lv_strFond = "Rfs"
        End Select

        Return lv_strFond

    End Function

    ''' <summary>
    ''' Counts, for each day of the month, which of the employee's employments are active and
    ''' countable, then stores overlap statistics and corrects PocDni, sickness-insurance days and
    ''' health-insurance days on every employment entry.
    ''' </summary>
    Private Sub ZistiSubeh(in_Zamestnanec As Guid)

        'Výpočet 50/50 , pokiaľ je počet dní ošetrovneho u jedného PP vyšší ako počet dní ktorý patrí ošetrovné tento mesiac, tak by to malo prerušiť ostatné pracovné pomery v subehu

        Dim Diny(DictPamMzdyVypocet(in_Zamestnanec).Count)() As Integer
        Dim datDen As Date
        Dim bolNemocenska As Boolean
        Dim bolPrerusenie As Boolean
        Dim dcx_Absencie As XPCollectionSun(Of tPamNepritomnost)
        Dim zzDnivMesiaciSubeh As SubehPracovnehoPomeru
        Dim lngPP As Integer
        Dim lngRiadokDni As Integer

        SubehPracovnePomery.Clear()

        For iPP = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count
            ' Every row gets one slot per calendar day, indexed by day number minus 1.
            ReDim Diny(iPP)(PocetKalendarnychDni - 1)
        Next

        lngRiadokDni = 1
        For lngPP = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1

            ' Rows follow the dictionary's enumeration order, so ElementAt(lngPP) here must match
            ' ElementAt(iPP - 1) in the summary loop below.
            Dim dx_PP As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Key)), tPamPracovnyPomer)

            datDen = New Date(Rok, Mesiac, 1)

            ' Loads only absences of this employment that start before the next month and end in
            ' this month or are open-ended.
            dcx_Absencie = New XPCollectionSun(Of tPamNepritomnost)(EditUOW, CriteriaOperator.Parse(String.Format(
                          "{0}=? And {1}<? And (IsNull({2}) Or {3}>=?)", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.ObdobieDo)),
                          dx_PP.Oid, datDen.AddMonths(1), datDen))

            Do While datDen.Month = Mesiac
                bolNemocenska = False
                bolPrerusenie = False
                ' Both flags are shared across all absences of the day, so a later absence that
                ' sets a flag to False can clear a True set by an earlier one.
                For Each dx_Abs In dcx_Absencie
                    If dx_Abs.ObdobieOd <= datDen And (dx_Abs.ObdobieDo >= datDen Or dx_Abs.ObdobieDo = Nothing) Then
                        VylucenaPrerusenaDobaTentoDen(datDen, dx_Abs, bolNemocenska, bolPrerusenie)
                    End If
                Next
                ' A day counts only inside the employment's start and end and when no absence
                ' marked it as excluded or interrupted.
                If (dx_PP.Koniec Is Nothing OrElse dx_PP.Koniec = Nothing OrElse dx_PP.Koniec >= datDen) And
                     (Not bolNemocenska And Not bolPrerusenie And dx_PP.Zaciatok <= datDen) Then
                    ' An employee of social-insurance type 2 with zero gross pay has no days
                    ' counted, although the calculation still runs.
                    If dx_PP.Parametre.DruhRLFO.TypZamestnancaSPcislo = 2 AndAlso CType(DictPamMzdyVypocet(in_Zamestnanec)(DictPamMzdyVypocet(in_Zamestnanec).Keys.ElementAtOrDefault(lngPP)), PamMzdyVypocet).HrubaMzda = 0 Then
                        'musí počítať nulový výpočet aby sme videli že šiel :-)
                    Else
                        Diny(0)(datDen.Day - 1) += 1 'pocet dni spolu v subehu
                        Diny(lngRiadokDni)(datDen.Day - 1) += 1
                    End If
                End If
                datDen = datDen.AddDays(1)
            Loop

            lngRiadokDni += 1
            'odcitanie neodpracovaneho, lebo to uz mam v neplatene volno
            Dim lv_Vypocet As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Value
            ' PocDni becomes the counted days minus its previous value, e.g. 20 counted days and a
            ' previous 3 give 17.
            lv_Vypocet.PocDni = Diny(lngRiadokDni - 1).Sum - lv_Vypocet.PocDni
            DictPamMzdyVypocet(in_Zamestnanec)(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Key) = lv_Vypocet

        Next

        'končil PP uprostred mesiaca a bol subeh až po nástupe do nového PP
        For iPP = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count
            zzDnivMesiaciSubeh = New SubehPracovnehoPomeru
            ' Example: one employment covers days 1–15 and another days 10–31 of a 31-day month.
            ' The first gets 6 overlap and 9 single days, the second 6 and 16, and "Spolu" gets 6
            ' and 25.
            For iDen = 0 To PocetKalendarnychDni - 1
                If Diny(iPP)(iDen) > 0 Then
                    If Diny(0)(iDen) > 1 Then
                        zzDnivMesiaciSubeh.PocetDniSubehu += 1
                    Else
                        zzDnivMesiaciSubeh.pocetDniMimoSubeh += 1
                    End If
                End If
            Next
            If iPP = 0 Then
                ' The total row is stored under "Spolu"; employments are keyed by their dictionary
                ' key as text, and the dictionary was cleared first, so no key repeats.
                SubehPracovnePomery.Add("Spolu", zzDnivMesiaciSubeh)
            Else
                SubehPracovnePomery.Add(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(iPP - 1).Key.ToString, zzDnivMesiaciSubeh)
            End If
        Next

        'počet dní NP spolu za všetky paralelné PP
        Dim lngPocDniNP As Integer = 0

        ' For each day type the largest count over all employments is taken, not the sum. With 5
        ' and 3 days of the same type, 5 is added.
        If DictDniNemocenskehoPoistenia.ContainsKey(in_Zamestnanec) Then
            For lngTypNP = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                Dim lngPocDniNPPP = 0
                For lngPP = 0 To DictDniNemocenskehoPoistenia(in_Zamestnanec).Count - 1
                    If lngPocDniNPPP < DictDniNemocenskehoPoistenia(in_Zamestnanec).Values(lngPP)(lngTypNP) Then
                        lngPocDniNPPP = DictDniNemocenskehoPoistenia(in_Zamestnanec).Values(lngPP)(lngTypNP)
                    End If
                Next
                lngPocDniNP += lngPocDniNPPP
            Next
        End If
        For lngPP = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count - 1
            Dim lv_VypocetNP As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Value
            ' Every employment receives the same combined sickness-insurance day count.
            lv_VypocetNP.DniNemPoistSpoluZaPracPomery = lngPocDniNP
            DictPamMzdyVypocet(in_Zamestnanec)(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Key) = lv_VypocetNP
        Next

        'počet dní ZP spolu za všetky paralelné PP
        Dim lngPocDniZP As Integer = 0

        If DictDniZdravotnehoPoistenia.ContainsKey(in_Zamestnanec) Then
            For lngTypZP = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                Dim lngPocDniZPPP = 0
                For lngPP = 0 To DictDniZdravotnehoPoistenia(in_Zamestnanec).Count - 1
                    If lngPocDniZPPP < DictDniZdravotnehoPoistenia(in_Zamestnanec).Values(lngPP)(lngTypZP) Then
                        lngPocDniZPPP = DictDniZdravotnehoPoistenia(in_Zamestnanec).Values(lngPP)(lngTypZP)
                    End If
                Next
                lngPocDniZP += lngPocDniZPPP
            Next
        End If
        For lngPP = 0 To DictPamMzdyVypocet(in_Zamestnanec).Count - 1
            Dim lv_VypocetZP As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Value
            ' An entry with gross pay, no worked hours and its own nonzero health-insurance days
            ' keeps those days when the combined total is 0; every other entry gets the total.
            If lv_VypocetZP.HrubaMzda > 0 AndAlso lv_VypocetZP.OdpracovaneHodiny = 0 AndAlso lv_VypocetZP.DniZdravotnePoistenie <> 0 AndAlso lngPocDniZP = 0 = True Then
            Else
                lv_VypocetZP.DniZdravotnePoistenie = lngPocDniZP
            End If
            DictPamMzdyVypocet(in_Zamestnanec)(DictPamMzdyVypocet(in_Zamestnanec).ElementAt(lngPP).Key) = lv_VypocetZP
        Next

    End Sub

    ''' <summary>
    ''' Builds the same overlap statistics for a given or the current month, taking employments from
    ''' dcx_PracPomer instead of DictPamMzdyVypocet; it changes no payroll entries.
    ''' </summary>
    Private Sub ZistiSubehUlynuleMesiace(in_Zamestnanec As Guid, Optional in_Rok As Integer = 0, Optional in_Mesiac As Integer = 0)

        'Výpočet 50/50 , pokiaľ je počet dní ošetrovneho u jedného PP vyšší ako počet dní ktorý patrí ošetrovné tento mesiac, tak by to malo prerušiť ostatné pracovné pomery v subehu

        Dim lv_Rok As Integer = Me.Rok
        Dim lv_Mesiac As Integer = Me.Mesiac

        ' A zero or omitted year or month falls back to the instance's Rok or Mesiac.
        If in_Rok > 0 Then
            lv_Rok = in_Rok
        End If
        If in_Mesiac > 0 Then
            lv_Mesiac = in_Mesiac
        End If

        Dim datDen As Date
        Dim bolNemocenska As Boolean
        Dim bolPrerusenie As Boolean
        Dim zzDnivMesiaciSubeh As SubehPracovnehoPomeru
        Dim DinyULY()() As Integer
        Dim lngPP As Integer
        Dim lngRiadokDni As Integer

        ' Clearing happens before the early exit, so a month with no employment leaves the
        ' dictionary empty.
        SubehPracovnePomery.Clear()

        'pre úlynu zistím, či mal tento mesiac vôbec pracovný pomer
        Dim dctPP = dcx_PracPomer.Where(Function(a) a.Zamestnanec.Oid = in_Zamestnanec AndAlso a.Zaciatok <= New Date(lv_Rok, lv_Mesiac, DajPocetKalendarnychDniVMesiaci(lv_Mesiac, lv_Rok)) AndAlso a.Koniec >= New Date(lv_Rok, lv_Mesiac, 1)).Select(Function(a) a.Oid).ToList

        ' Only employments that start by the month's last day and end on or after its first day
        ' were selected.
        If dctPP.Count = 0 Then
            Exit Sub
        End If

        ' Rows are sized to the real length of the chosen month rather than PocetKalendarnychDni.
        ReDim DinyULY(dctPP.Count)
        For iPP = 0 To dctPP.Count
            ReDim DinyULY(iPP)(DajPocetKalendarnychDniVMesiaci(lv_Mesiac, lv_Rok) - 1)
        Next

        lngRiadokDni = 1
        For lngPP = 0 To dctPP.Count - 1

            Dim dx_PP As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", dctPP(lngPP))), tPamPracovnyPomer)

            datDen = New Date(lv_Rok, lv_Mesiac, 1)

            Do While datDen.Month = lv_Mesiac
                bolNemocenska = False
                bolPrerusenie = False
                ' Absences come from the employment's own collection, and there is no exception
                ' for zero gross pay.
                For Each dx_Abs As tPamNepritomnost In dx_PP.Nepritomnost
                    If dx_Abs.ObdobieOd <= datDen And (dx_Abs.ObdobieDo >= datDen Or dx_Abs.ObdobieDo = Nothing) Then
                        VylucenaPrerusenaDobaTentoDen(datDen, dx_Abs, bolNemocenska, bolPrerusenie)
                    End If
                Next
                If (dx_PP.Koniec Is Nothing OrElse dx_PP.Koniec = Nothing OrElse dx_PP.Koniec >= datDen) And
                     (Not bolNemocenska And Not bolPrerusenie And dx_PP.Zaciatok <= datDen) Then
                    DinyULY(0)(datDen.Day - 1) += 1 'pocet dni spolu v subehu
                    DinyULY(lngRiadokDni)(datDen.Day - 1) += 1

                End If
                datDen = datDen.AddDays(1)
            Loop

            lngRiadokDni += 1

        Next

        ' Counting matches ZistiSubeh; keys here are the employment Oids as text.
        For iPP = 0 To dctPP.Count
            zzDnivMesiaciSubeh = New SubehPracovnehoPomeru
            For iDen = 0 To DajPocetKalendarnychDniVMesiaci(lv_Mesiac, lv_Rok) - 1
                If DinyULY(iPP)(iDen) > 0 Then
                    If DinyULY(0)(iDen) > 1 Then
                        zzDnivMesiaciSubeh.PocetDniSubehu += 1
                    Else
                        zzDnivMesiaciSubeh.pocetDniMimoSubeh += 1
                    End If
                End If
            Next
            If iPP = 0 Then
                SubehPracovnePomery.Add("Spolu", zzDnivMesiaciSubeh)
            Else
                SubehPracovnePomery.Add(dctPP(iPP - 1).ToString, zzDnivMesiaciSubeh)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets the two ByRef flags for one day and one absence. Callers count the day only when both
    ''' are False, so either flag removes it; absence kinds not listed leave both unchanged.
    ''' </summary>
    Private Sub VylucenaPrerusenaDobaTentoDen(in_Den As Date, in_Nepritomnost As tPamNepritomnost, ByRef in_VylucenaDoba As Boolean, ByRef in_DobaPrerusenia As Boolean)

        If IsNothing(in_Nepritomnost) Then
            Exit Sub
        End If

        Select Case in_Nepritomnost.DruhNepritomnosti
            Case enumDruhNepritomnosti.Nemoc, enumDruhNepritomnosti.Nepracovný_úraz, enumDruhNepritomnosti.Pracovný_úraz, enumDruhNepritomnosti.Nemoc_BezNP, enumDruhNepritomnosti.Nemoc_Kratenie_NP
                ' The period threshold is compared as a yyyymm number; from it onward sickness and
                ' injury days stop being excluded.
                If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202601 Then
                    in_VylucenaDoba = False
                Else
                    in_VylucenaDoba = True
                End If

            ' Before the threshold maternity and paternity leave do not touch the flags.
            Case enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Otcovské_materské, enumDruhNepritomnosti.Otcovské_materské_bezDavky
                If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202601 Then
                    in_VylucenaDoba = False
                End If

            Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia
                If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202601 Then
                    in_VylucenaDoba = False
                Else
                    in_VylucenaDoba = True
                End If

            ' A strike marks the day as both excluded and interrupted.
            Case enumDruhNepritomnosti.Štrajk
                in_VylucenaDoba = True
                in_DobaPrerusenia = True

            ' The first ten days are excluded and later days interrupt. For an absence starting on
            ' the 1st the limit is the 10th: the 10th is not after it and is excluded, while the
            ' 11th counts as interruption.
            Case enumDruhNepritomnosti.Ošetrovné
                Dim zzNp_datOd As Date = in_Nepritomnost.ObdobieOd.AddDays(9)

                If zzNp_datOd < in_Den Then
                    in_DobaPrerusenia = True
                Else
                    in_VylucenaDoba = True
                End If

            Case enumDruhNepritomnosti.Ošetrovné14d
                ' The same rule with a 14-day window; inside it the day is excluded only before
                ' the period threshold.
                Dim zzNp_datOd As Date = in_Nepritomnost.ObdobieOd.AddDays(13)

                If zzNp_datOd < in_Den Then
                    in_DobaPrerusenia = True
                Else
                    If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202601 Then
                        in_VylucenaDoba = False
                    Else
                        in_VylucenaDoba = True
                    End If
                End If

            Case enumDruhNepritomnosti.Ošetrovné90d
                ' Days already used in the previous period shorten the 90-day window. With 30
                ' used, the limit is start plus 59, so the 61st day onward is interruption.
                Dim zzNp_datOd As Date = in_Nepritomnost.ObdobieOd.AddDays(89 - Osetrovne90DniMinuleObdobie)

                If zzNp_datOd < in_Den Then
                    in_DobaPrerusenia = True
                Else
                    If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202601 Then
                        in_VylucenaDoba = False
                    Else
                        in_VylucenaDoba = True
                    End If
                End If

            Case enumDruhNepritomnosti.Rodičovská_dovolenka, enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky, enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni, enumDruhNepritomnosti.Výkon_funkcie, enumDruhNepritomnosti.Zánik_podporného_obdobia, enumDruhNepritomnosti.Väzba_a_odňatie_slobody, enumDruhNepritomnosti.Neplatené_voľno, enumDruhNepritomnosti.Absencia, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                'chcem to aj v prvom dni preruseneho mesiaca uplatnit na sucinitel
                If in_Nepritomnost.HodinovaNepritomnost Then
                    ' An hourly absence clears the interruption flag and leaves the excluded flag
                    ' as it was; a whole-day absence sets interruption.
                    in_DobaPrerusenia = False
                Else
                    in_DobaPrerusenia = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Adds every employee-side deduction: the health items (regular, top-up to the minimum,
    ''' dividends), the Np, Sp, Osp, Ip and Pvn contributions, the refund from earlier years, and
    ''' the same set with the BPD suffix.
    ''' </summary>
    Private Function PoistneZamestnanecSpolu(ByRef in_Pammzdyvypocet As PamMzdyVypocet) As Decimal

        Return in_Pammzdyvypocet.ZdravotnePoistenieZamestnanec + in_Pammzdyvypocet.DopocetDoMinPreZPZnec +
            in_Pammzdyvypocet.ZdravotnePoistenieZamestnanecDividendy + in_Pammzdyvypocet.NpOdvodZamestnanec +
            in_Pammzdyvypocet.SpOdvodZamestnanec + in_Pammzdyvypocet.OspOdvodZamestnanec + in_Pammzdyvypocet.IpOdvodZamestnanec +
            in_Pammzdyvypocet.PvnOdvodZamestnanec + in_Pammzdyvypocet.VratenePoistneZPredchRokovZamestnanec +
            in_Pammzdyvypocet.ZdravotnePoistenieBPDZamestnanec + in_Pammzdyvypocet.NpOdvodBPDZamestnanec +
            in_Pammzdyvypocet.SpOdvodBPDZamestnanec + in_Pammzdyvypocet.OspOdvodBPDZamestnanec +
            in_Pammzdyvypocet.IpOdvodBPDZamestnanec + in_Pammzdyvypocet.PvnOdvodBPDZamestnanec

    End Function

End Class
