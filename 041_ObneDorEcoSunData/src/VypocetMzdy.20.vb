' Turns the absences in a period into a chain of ELDP records, each with an insurance mark and
' counts of excluded days. It also spreads a year's assessment base over stored ELDP records, sums
' items M170 and M4170 for employees born before 1985, and groups ELDP periods by month. Finally
' it creates or updates RLFO records for interruptions and for maternity or parental leave.
' VyluceneDobyZaObdobie builds every record through NovyZaznamStruELDP, appends finished records
' to the caller's list and hands the last one back through lStruEldp. Database work runs in
' EditUOW and is committed at the end of each writing method.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class VypocetMzdy
    Implements IDisposable


#Region "Vypocet Mzdy"

    ''' <summary>
    ''' Splits lZac2..lKon2 into consecutive ELDP records. Mark A covers insured time, and a woman's
    ''' maternity leave cuts out its own MD record. Other absences only add to DniVylucDoba (and
    ''' DniVDNariadVolno) of the record that is open at the time. Finished records go into
    ''' in_ListELDP, and lStruEldp ends up holding the last record created.
    ''' </summary>
    Private Sub VyluceneDobyZaObdobie(ByVal colVylucenaDoba As Fw.Data.XPCollectionSun(Of tPamNepritomnost), lZac2 As Date, lKon2 As Date, ByRef lStruEldp As ELDP, ByRef in_ListELDP As List(Of ELDP), in_dochodkovyDatum As Date)
        ' Keeps only absences that overlap the period: the absence starts on or before lKon2 and
        ' ends on or after lZac2.
        colVylucenaDoba.Filter = CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.ObdobieOd)}<=? And {NameOf(tPamNepritomnost.ObdobieDo)}>=?", lKon2, lZac2)
        ' The first record assumes insured time over the whole period, and later steps shorten or
        ' split it.
        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, lZac2, lKon2, lStruEldp)
        For Each lNepritomnost As tPamNepritomnost In colVylucenaDoba
            Dim Odtial2, Dokial2 As Date
            ' Clips the absence to the period. For example, an absence from 20 Dec to 10 Jan in a
            ' January period gives 1 Jan to 10 Jan.
            Odtial2 = IIf(lNepritomnost.ObdobieOd < lZac2, lZac2, lNepritomnost.ObdobieOd)
            Dokial2 = IIf(lNepritomnost.ObdobieDo > lKon2, lKon2, lNepritomnost.ObdobieDo)

            If lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Materské And lNepritomnost.PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Žena Then
                ' Maternity leave that starts on the first day of the period turns the current
                ' record into MD. If the leave ends earlier than the period, a new A record
                ' continues from the next day.
                If Odtial2 = lZac2 Then
                    lStruEldp.ZnakPoistenia = enumZnakPoistenia.MD
                    lStruEldp.PoistDo = Dokial2
                    lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                    in_ListELDP.Add(lStruEldp)
                    If Dokial2 < lKon2 Then
                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, Dokial2.AddDays(1), lKon2, lStruEldp)
                    End If

                Else
                    ' Maternity leave that starts mid-period closes the A record on the day before
                    ' the leave and opens an MD record. If the leave also ends before the period
                    ' does, a third A record covers the rest.
                    If Dokial2 = lKon2 Then
                        lStruEldp.PoistDo = Odtial2.AddDays(-1)
                        in_ListELDP.Add(lStruEldp)
                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.MD, Odtial2, lKon2, lStruEldp)
                        lStruEldp.DniVylucDoba = DateDiff(DateInterval.Day, Odtial2, lKon2) + 1

                    Else
                        lStruEldp.PoistDo = Odtial2.AddDays(-1)
                        in_ListELDP.Add(lStruEldp)
                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.MD, Odtial2, Dokial2, lStruEldp)
                        lStruEldp.DniVylucDoba = DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                        in_ListELDP.Add(lStruEldp)
                        lStruEldp = NovyZaznamStruELDP(enumZnakPoistenia.A, Dokial2.AddDays(1), lKon2, lStruEldp)

                    End If

                End If
            Else

                ' Illness, injury and maternity. A man's maternity leave counts in full. For the
                ' other cases, the first PamCas_RiadnaDovolenka days are not excluded.
                If lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Pracovný_úraz Or lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Nepracovný_úraz Or lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Nemoc Or lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Nemoc_Kratenie_NP Or lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                    If lNepritomnost.PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Muž AndAlso lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                        lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                    Else
                        Dim lPocetDniDovolenkaVystarajuce As Integer = PamCas_RiadnaDovolenka
                        ' For an absence that began in an earlier calendar year, the days already
                        ' spent before Odtial2 use up the grace days, never going below 0. If
                        ' PamCas_RiadnaDovolenka is 10 and the absence began on 25 Dec, Odtial2 of
                        ' 1 Jan gives 7 days spent, so 3 grace days remain.
                        If lNepritomnost.ObdobieOd.Year < Odtial2.Year Then
                            Dim lPocetDniPredchadzajuciyRok As Integer = DateDiff(DateInterval.Day, lNepritomnost.ObdobieOd, Odtial2)
                            lPocetDniDovolenkaVystarajuce = lPocetDniDovolenkaVystarajuce - lPocetDniPredchadzajuciyRok
                            If lPocetDniDovolenkaVystarajuce < 0 Then lPocetDniDovolenkaVystarajuce = 0
                        End If

                        ' Clipped stretches shorter than the full PamCas_RiadnaDovolenka add
                        ' nothing. Otherwise the remaining grace days are subtracted: 31 days with
                        ' 10 grace days adds 21, or 28 with 3 left.
                        If DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1 < PamCas_RiadnaDovolenka Then
                        Else

                            lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1 - lPocetDniDovolenkaVystarajuce
                        End If


                    End If
                Else

                    If lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Otcovské_materské Then
                        lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                    Else
                        If lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                            ' The care-allowance kinds count up to the absence's own end date, not
                            ' the clipped Dokial2, so they can add days past lKon2.
                            lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, lNepritomnost.ObdobieDo) + 1

                        ElseIf lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                            lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, lNepritomnost.ObdobieDo) + 1
                        ElseIf lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                            lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, lNepritomnost.ObdobieDo) + 1
                        Else
                            lStruEldp.DniVylucDoba += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                            If lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom OrElse
                            lNepritomnost.DruhNepritomnosti = enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom Then
                                ' Ordered time off paid at 60 or 80 percent is counted both as
                                ' excluded time and in its own counter.
                                lStruEldp.DniVDNariadVolno += DateDiff(DateInterval.Day, Odtial2, Dokial2) + 1
                            End If
                        End If
                    End If
                End If

            End If

        Next lNepritomnost

        ' Appends the record that is still open after the loop.
        in_ListELDP.Add(lStruEldp)

        ' Clears the filter so the caller's collection is not left filtered.
        colVylucenaDoba.Filter = Nothing
    End Sub


    ''' <summary>
    ''' Always builds a new record, and the passed in_StruEldp value is not read. Rok is taken from
    ''' the start date.
    ''' </summary>
    Private Shared Function NovyZaznamStruELDP(in_ZnakPoistenia As enumZnakPoistenia, in_PoistOD As Date, in_PoistDO As Date, in_StruEldp As ELDP) As ELDP
        in_StruEldp = New ELDP With {
            .ZnakPoistenia = in_ZnakPoistenia,
            .Rok = in_PoistOD.Year,
            .PoistOd = in_PoistOD,
            .PoistDo = in_PoistDO
            }

        Return in_StruEldp
    End Function

    ''' <summary>
    ''' Spreads the year's summed employee assessment base (VymeriavaciZakladSPZamestnanec) over
    ''' stored, non-imported ELDP records. Each key of in_PocetMesiacov is used as the Rok of a
    ''' record, and its value is that record's share count. Nothing happens when the dictionary is
    ''' missing or lacks in_Rok.
    ''' </summary>
    Private Sub VymeriavaciZakladELDPZECN(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_lELDP As tPamELDP, in_lPocetVietVRoku As Integer, in_PocetMesiacov As Dictionary(Of Integer, Integer))
        If in_PocetMesiacov Is Nothing Then Exit Sub
        If Not in_PocetMesiacov.ContainsKey(in_Rok) Then Exit Sub

        Dim lVymeriavaciZakladSPRok = New XPQuery(Of tPamMzdyVypocet)(EditUOW) _
                                    .Where(Function(s) s.PracPomer.Oid = in_PracPomer.Oid And s.Rok = in_Rok) _
                                    .Sum(Function(s) s.VymeriavaciZakladSPZamestnanec)

        ' A zero base leaves the records untouched and commits nothing.
        If lVymeriavaciZakladSPRok = 0 Then Exit Sub
        Dim lVZMesiac As Decimal = 0
        ' The per-unit value is rounded to cents. For example, a base of 1000 with shares {2019:5,
        ' 2020:7} gives 1000/12 = 83.33.
        If in_PocetMesiacov.Count > 0 Then lVZMesiac = Decimal.Round(lVymeriavaciZakladSPRok / in_PocetMesiacov.Values.Sum, 2, MidpointRounding.AwayFromZero)

        If in_PocetMesiacov IsNot Nothing Then
            ' A single key gets the whole base without any division.
            If (in_PocetMesiacov.Count = 1) Then
                in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.Rok)}=? And {NameOf(tPamELDP.Importovany)}=?", in_PracPomer.Oid, in_PocetMesiacov.Keys(0), False))

                If in_lELDP IsNot Nothing Then
                    in_lELDP.VZ = lVymeriavaciZakladSPRok
                End If
            Else

                ' Walks every integer from the first key to the last key. The transaction-aware
                ' lookup comes first, with a plain lookup as fallback, and keys without a record
                ' are skipped.
                For iMesiac As Integer = in_PocetMesiacov.Keys(0) To in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1)
                    in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.Rok)}=? And {NameOf(tPamELDP.Importovany)}=?", in_PracPomer.Oid, iMesiac, False))

                    If in_lELDP Is Nothing Then
                        in_lELDP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.Rok)}=? And {NameOf(tPamELDP.Importovany)}=?", in_PracPomer.Oid, iMesiac, False))
                    End If

                    If in_lELDP Is Nothing Then Continue For

                    ' The last key takes whatever is left, so the parts add up exactly. In the
                    ' example, 2019 gets 5×83.33 = 416.65 and 2020 gets the remaining 583.35.
                    If iMesiac = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) Then
                        in_lELDP.VZ = lVymeriavaciZakladSPRok
                    Else
                        in_lELDP.VZ = lVZMesiac * in_PocetMesiacov(iMesiac)
                        lVymeriavaciZakladSPRok = lVymeriavaciZakladSPRok - in_lELDP.VZ
                    End If

                Next iMesiac
            End If

        End If

        EditUOW.CommitChanges()
    End Sub


    ''' <summary>
    ''' Sums the amounts of items M170 and M4170 for the employment, for the whole year or for one
    ''' month when in_Mesiac is above 0. Employees born on or after 1 Jan 1985 always get 0.
    ''' </summary>
    Private Function DajVZvyluceneDoby(ByRef in_Rok As Integer, ByRef in_PracovnyPomer As tPamPracovnyPomer, Optional in_Mesiac As Integer = 0) As Decimal
        Dim lVZvyluceneDoba As Decimal = 0
        If in_PracovnyPomer.Zamestnanec.DatumNarodenia < #1/1/1985# Then
            Dim lUow As UnitOfWorkEcoSun
            ' A year other than the current Rok is read through its own unit of work for that
            ' year's data. That unit is disposed afterwards, while the shared EditUOW is reused
            ' and left open.
            If Not Rok = in_Rok Then
                lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(EditUOW.AplikaciaData, in_Rok, eAplikaciaTyp.PAM, "1")
            Else

                lUow = EditUOW
            End If

            If in_Mesiac > 0 Then
                lVZvyluceneDoba = lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(Fw.Data.XPObjectBase.Oid)}=? And ({NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tCisMzdovaPolozka.Kod)}=? Or {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tCisMzdovaPolozka.Kod)}=?) And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=?", in_PracovnyPomer.Oid, "M170", "M4170", in_Mesiac))
            Else
                lVZvyluceneDoba = lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(Fw.Data.XPObjectBase.Oid)}=? And ({NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tCisMzdovaPolozka.Kod)}=? Or {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tCisMzdovaPolozka.Kod)}=?)", in_PracovnyPomer.Oid, "M170", "M4170"))

            End If

            If Not Rok = in_Rok Then lUow.Dispose()
            lUow = Nothing
        End If

        Return lVZvyluceneDoba
    End Function


    ''' <summary>
    ''' Records one ELDP period, taken from index lZaznam together with its insured-day count, under
    ''' the month of in_Datum and then under the date itself. Keys use only the month number, so the
    ''' same month in two years shares one entry.
    ''' </summary>
    Private Shared Sub PridajObdobiePreVZ(ByRef colELDPRok As Fw.Data.XPCollectionSun(Of tPamELDP), ByRef DictListRozdelMesiac As Dictionary(Of Integer, Dictionary(Of Date, VypocetMzdy.ListRozdelMesiac)), lZaznam As Integer, in_DniPoisteniaMesiac As Integer, in_Datum As Date)
        Dim lindex As Integer = in_Datum.Month
        Dim lPoistenie As New ListRozdelMesiac
        lPoistenie.MesOd = colELDPRok(lZaznam).PoistOd
        lPoistenie.MesDo = colELDPRok(lZaznam).PoistDo
        lPoistenie.PocDni = in_DniPoisteniaMesiac
        lPoistenie.DniVdNarVolno = colELDPRok(lZaznam).DniVDNariadVolno
        Dim DictDniPoistenia As New Dictionary(Of Date, ListRozdelMesiac)
        DictDniPoistenia.Add(in_Datum, lPoistenie)

        If Not DictListRozdelMesiac.ContainsKey(lindex) Then
            DictListRozdelMesiac.Add(lindex, DictDniPoistenia)
        Else
            ' If the date is already present, the first entry is kept and the new one is dropped.
            If Not DictListRozdelMesiac(lindex).ContainsKey(in_Datum) Then
                DictListRozdelMesiac(lindex).Add(in_Datum, lPoistenie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates or refreshes the unsent interruption RLFO for the employment, filled in as unpaid
    ''' leave from in_Od to in_Do with interruption reason code 1.
    ''' </summary>
    Private Sub DoplnPrerusenieDoRLFO(in_PracPomer As tPamPracovnyPomer, in_Od As Date, in_Do As Date)


        ' Reuses only a record that has not been sent yet, matched by Identifikator against the
        ' employment Oid.
        Dim lRlfo As tPamRegistracnyListFO = EditUOW.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.Identifikator)}=? And {NameOf(tPamRegistracnyListFO.TypRLFO)}=? And IsNullOrEmpty({NameOf(tPamRegistracnyListFO.DatumOdoslania)})", in_PracPomer.Oid, enumTypRLFO.Prerušenie))
        If IsNothing(lRlfo) Then
            lRlfo = New tPamRegistracnyListFO(EditUOW)
            ' The sequence number is the total count of RLFO records plus one.
            lRlfo.PorCis = CInt(EditUOW.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
            lRlfo.DatumVvytvorenia = Now


        End If
        lRlfo.iMesiac = in_Od.Month
        lRlfo.iRok = in_Od.Year
        ' The employee and employment are reloaded through EditUOW so that the references belong
        ' to the same session as lRlfo.
        lRlfo.Zamestnanec = EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Zamestnanec.Oid))
        lRlfo.PracovnyPomer = EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid))
        lRlfo.Identifikator = in_PracPomer.Oid
        lRlfo.Personalista = EditUOW.AplikaciaData.AktualnyUzivatelFromUnit(EditUOW)
        lRlfo.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        If Not IsNothing(in_PracPomer.Koniec) Then
            lRlfo.DatumZanikuPoistenia = in_PracPomer.Koniec.Value
        End If
        lRlfo.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        lRlfo.DatumVznikuZmeny = in_Od
        lRlfo.DruhNepritomnosti = enumDruhNepritomnosti.Neplatené_voľno
        lRlfo.ObdobieOd = in_Od
        lRlfo.ObdobieDo = in_Do
        lRlfo.TypRLFO = enumTypRLFO.Prerušenie
        lRlfo.DatumVznikuPrerusenia = in_Od
        lRlfo.DatumZanikuPrerusenia = in_Do
        lRlfo.DovodPrerusenia = EditUOW.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", "1"))
        lRlfo.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Writes the end of maternity or parental leave into an RLFO of type in_TypRLFO. A woman's
    ''' maternity end goes into DatumSkonceniaMD, and a man's or parental leave end goes into
    ''' DatumSkonceniaRD. Any other absence kind always gets a new record.
    ''' </summary>
    Private Sub DoplnDoRLFO(in_PracPomer As tPamPracovnyPomer, in_Od As Date, in_Do As Date, in_TypRLFO As enumTypRLFO, in_DruhNepritomnosti As enumDruhNepritomnosti, ByRef in_Nepritomnost As tPamNepritomnost)
        Dim lRlfo As tPamRegistracnyListFO = Nothing
        Select Case in_DruhNepritomnosti
            Case enumDruhNepritomnosti.Materske, enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Starostlivosť_o_dieťa_70_RP
                If in_PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Žena Then
                    lRlfo = EditUOW.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}=? And {NameOf(tPamRegistracnyListFO.TypRLFO)} = ? And {NameOf(tPamRegistracnyListFO.DatumSkonceniaMD)}=?", in_PracPomer.Oid, in_TypRLFO, in_Od))
                Else
                    lRlfo = EditUOW.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}=? And {NameOf(tPamRegistracnyListFO.TypRLFO)} = ? And {NameOf(tPamRegistracnyListFO.DatumSkonceniaRD)}=?", in_PracPomer.Oid, in_TypRLFO, in_Od))
                    ' If a man's maternity leave is followed directly by parental leave starting
                    ' the next day, nothing is written.
                    Dim lRDneukoncene As tPamNepritomnost = EditUOW.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}=?", in_PracPomer.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, in_Do.AddDays(1)))
                    If Not lRDneukoncene Is Nothing Then
                        Exit Sub
                    End If
                End If

            Case enumDruhNepritomnosti.Rodičovská_dovolenka
                lRlfo = EditUOW.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}=? And {NameOf(tPamRegistracnyListFO.TypRLFO)} = ? And {NameOf(tPamRegistracnyListFO.DatumZanikuPrerusenia)}=?", in_PracPomer.Oid, in_TypRLFO, in_Do))
        End Select

        If IsNothing(lRlfo) Then
            lRlfo = New tPamRegistracnyListFO(EditUOW)
            lRlfo.PorCis = CInt(EditUOW.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
            lRlfo.DatumVvytvorenia = Now

        Else
            ' An RLFO that has already been sent is not changed. A notice asks for it to be
            ' checked instead.
            If lRlfo.DatumOdoslania > Date.MinValue Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, $"{ObneDor.Fw.Data.EnumHelper.GetDescription(in_DruhNepritomnosti)} - Skontrolujte RLFO do SP, jeho správnosť a odoslanie!", False, "")
                Exit Sub
            End If

        End If
        lRlfo.iMesiac = in_Od.Month
        lRlfo.iRok = in_Od.Year
        lRlfo.Zamestnanec = EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Zamestnanec.Oid))
        lRlfo.PracovnyPomer = EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid))
        lRlfo.Identifikator = in_PracPomer.Oid
        lRlfo.Personalista = EditUOW.AplikaciaData.AktualnyUzivatelFromUnit(EditUOW)
        lRlfo.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        If Not IsNothing(in_PracPomer.Koniec) Then
            lRlfo.DatumZanikuPoistenia = in_PracPomer.Koniec.Value
        End If
        lRlfo.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        lRlfo.DatumVznikuZmeny = in_Do
        Select Case in_DruhNepritomnosti
            Case enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Materske, enumDruhNepritomnosti.Starostlivosť_o_dieťa_70_RP
                If in_PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Žena Then
                    lRlfo.DatumSkonceniaMD = in_Do
                Else
                    lRlfo.DatumSkonceniaRD = in_Do
                End If
            Case enumDruhNepritomnosti.Rodičovská_dovolenka
                lRlfo.DatumSkonceniaRD = in_Do
                lRlfo.DatumZanikuPrerusenia = in_Do
                lRlfo.DatumVznikuPrerusenia = in_Od
                ' Parental leave also records the interruption range, with reason code 6.
                lRlfo.DovodPrerusenia = EditUOW.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", "6"))
        End Select
        lRlfo.DruhNepritomnosti = in_DruhNepritomnosti
        lRlfo.ObdobieOd = in_Od
        lRlfo.ObdobieDo = in_Do
        lRlfo.TypRLFO = in_TypRLFO
        lRlfo.SaveAndCommit()

    End Sub

#End Region

End Class
