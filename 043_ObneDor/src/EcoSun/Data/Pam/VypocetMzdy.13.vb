' Builds, for one employment record, a dictionary keyed by month dates, each holding string-keyed
' integer flags, for a window that runs back from a chosen current month to a chosen period start.
' The window is first set from the class's Rok and Mesiac, then moved by the in_NepravidelnyPrijem
' mode, interruption dates, the employment end, absence records and payroll history, and finally
' limited by fixed floors and the employment start. The month loop walks backwards and hands each
' month to PridajMesiacNaRozdelenieVymerZakladu, or adds SP and UP flags directly when the
' application year is before 2023. Shared class state read here includes Rok, Mesiac,
' RokNepravid_6, MesiacNepravid_6, DictPamMzdyVypocet, dc_PamMzdyVypocet and EditUOW.
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Transactions
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Data.UOW
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Base.ExtensionsString

Namespace EcoSun.Data.Pam

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' in_PoisteniePoPreruseniOdKoniec is ByRef, so the employment-end adjustment below reaches the
    ''' caller; in_PoisteniePoPreruseniOd is ByVal, and its reassignments only steer this call.
    ''' </summary>
    Private Function DajZoznamMesiacovPreRozratanieVZ(in_PracPomer As tPamPracovnyPomer, ByVal in_PoisteniePoPreruseniOd As Date, ByRef in_PoisteniePoPreruseniOdKoniec As Date _
                                                      , ByVal in_NepravidelnyPrijem As Integer, _
                                                      Optional in_PrechodRok2023 As Boolean = False) As Dictionary(Of DateTime, Dictionary(Of String, Integer))
        Dim lPracPomer As tPamPracovnyPomer = in_PracPomer
        Dim vypoctoveObdobieOd = New DateTime(Rok, 1, 1)
        Dim lpAktualnyMesiac As New DateTime(Rok, Mesiac, 1)
        Dim vypocitatNemocenske As Boolean = False
        Dim vykazanyPocetDniNemocenskeho As Integer = 0

        ' Requires an entry for both the employee Oid and the employment Oid; a missing key throws
        ' KeyNotFoundException.
        Dim lPamMzdyVypocet = DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid)
        If in_NepravidelnyPrijem = 6 And RokNepravid_6 <> 0 Then
            vypoctoveObdobieOd = New DateTime(RokNepravid_6, 1, 1)
            lpAktualnyMesiac = New DateTime(RokNepravid_6, MesiacNepravid_6, 1)
        ElseIf in_PoisteniePoPreruseniOd <> CDate(Nothing) AndAlso in_PoisteniePoPreruseniOdKoniec <> CDate(Nothing) Then
            vypoctoveObdobieOd = in_PoisteniePoPreruseniOd
            lpAktualnyMesiac = in_PoisteniePoPreruseniOdKoniec
        ElseIf lPamMzdyVypocet.OtcovskeNepravidelny Then
            lpAktualnyMesiac = lPamMzdyVypocet.OtcovskeNepravidDatum.AddDays(-1).Date
        End If

        ' An employment that ended before the current month moves the window into the year of the
        ' end date, e.g. an end of 2023-06-20 gives 2023-01-01 to 2023-06-01.
        If lPracPomer.Koniec <> CDate(Nothing) AndAlso lPracPomer.Koniec < lpAktualnyMesiac Then
            vypoctoveObdobieOd = New DateTime(lPracPomer.Koniec.Year, 1, 1)
            lpAktualnyMesiac = New DateTime(lPracPomer.Koniec.Year, lPracPomer.Koniec.Month, 1)
            '2021.11.29 pocet dni z neodpracovaneho roka!!!
            If lPracPomer.Koniec <> CDate(Nothing) Then
                ' Only an absence of the listed types ending exactly on the employment end counts;
                ' its start then becomes the current month.
                Dim poc1 = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost),
                            CriteriaOperator.Parse(String.Format("{0}.{1} = ? And {2} = ? And {3} IN ('5','1017','1014','1015','17','18','61','221','72')", _
                                                                 "PracPomer", "Oid", "ObdobieDo", "DruhNepritomnosti"), lPracPomer.Oid, lPracPomer.Koniec))
                If poc1.Count > 0 Then
                    lpAktualnyMesiac = CType(poc1(0), tPamNepritomnost).ObdobieOd
                End If
            End If

            ' Sums the recorded insurance days across all of the employee's payroll rows for that
            ' year and month, not only this employment's rows.
            vykazanyPocetDniNemocenskeho = CType(EditUOW.Evaluate(GetType(tPamMzdyVypocet),
                                                CriteriaOperator.Parse(String.Format("Sum({0})", "PocetDniNemocenskehoPoistenia")),
                                                CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}=? And {4}=?", "PracPomer", "Zamestnanec", "Oid",
                                                                                                    "Rok",
                                                                                                    "Mesiac"),
                                                                                                        lPracPomer.Zamestnanec.Oid, lpAktualnyMesiac.Year, lpAktualnyMesiac.Month)), Integer)
            Dim lPamMzdyVypochet As tPamMzdyVypocet = CType(EditUOW.FindObject(GetType(tPamMzdyVypocet),
                                                        CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Zamestnanec",
                                                                                             "Rok",
                                                                                            "Mesiac"),
                                                                                    lPracPomer.Zamestnanec.Oid, lpAktualnyMesiac.Year, lpAktualnyMesiac.Month)), tPamMzdyVypocet)
            ' Zero recorded days and a payroll row that is not flagged TiezZaraditDoPrilVykazuSP
            ' trigger the history search below.
            If vykazanyPocetDniNemocenskeho = 0 AndAlso lPamMzdyVypochet IsNot Nothing AndAlso Not lPamMzdyVypochet.TiezZaraditDoPrilVykazuSP Then
                vypocitatNemocenske = True
            End If
        Else
            If in_NepravidelnyPrijem = 1 Then
                ' Newest absence of types 5, 3009 or 3010 starting before the current month comes
                ' first because of the descending sort.
                Dim poc1 = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost),
                                              CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<? And {3} IN ('5','3009','3010')",
                                                                                            "PracPomer", "Oid",
                                                                                            "ObdobieOd",
                                                                                            "DruhNepritomnosti"),
                                                                                    lPracPomer.Oid, lpAktualnyMesiac),
                                                                                New SortProperty(String.Format("{0}", "ObdobieOd"),
                                                                                                   DevExpress.Xpo.DB.SortingDirection.Descending))
                If poc1 IsNot Nothing AndAlso poc1.Count > 0 Then
                    ' The window then ends on the day before that absence began and starts on 1
                    ' January of that year.
                    lpAktualnyMesiac = CType(poc1(0), tPamNepritomnost).ObdobieOd.AddDays(-1)
                    vypoctoveObdobieOd = New DateTime(lpAktualnyMesiac.Year, 1, 1)
                    If poc1.Count > 1 Then
                        ' A second, older absence ending after 1 January pushes the start to that
                        ' absence's end date.
                        If CType(poc1(1), tPamNepritomnost).ObdobieDo > vypoctoveObdobieOd Then
                            vypoctoveObdobieOd = CType(poc1(1), tPamNepritomnost).ObdobieDo
                        End If
                    End If
                End If
            Else
                If DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PocetDniNemocenskehoPoistenia = 0 Then
                    vypocitatNemocenske = True
                End If
            End If
        End If


        ' Picks the latest earlier month with worked hours, sick or care amounts, vacation hours
        ' or the TiezZaraditDoPrilVykazuSP flag; Take(1) leaves at most one row.
        If vypocitatNemocenske Then
            With dc_PamMzdyVypocet
                Dim posledny = (From c In .Where(Function(c) c.PracPomer.Oid = lPracPomer.Oid And (c.OdpracovaneHodiny > 0 Or c.PnOsetrovMater > 0 Or
                                                                c.PocetHodinDovolenka > 0 Or c.TiezZaraditDoPrilVykazuSP) And
                                                      ((c.Rok = lpAktualnyMesiac.Year And c.Mesiac < lpAktualnyMesiac.Month) Or c.Rok < lpAktualnyMesiac.Year)).OrderByDescending(Function(c) c.Rok).
                            ThenByDescending(Function(c) c.Mesiac) Select New With {c.Rok, c.Mesiac}).ToList().Take(1)
                If posledny.Count > 0 Then
                    ' Mode 6 with a set RokNepravid_6 keeps its window, mode 1 only moves the
                    ' start year, and the other modes move both ends to the found month.
                    If in_NepravidelnyPrijem = 6 And RokNepravid_6 <> 0 Then
                    ElseIf in_NepravidelnyPrijem = 1 Then
                        vypoctoveObdobieOd = New DateTime(posledny(0).Rok, 1, 1)
                    Else
                        lpAktualnyMesiac = New DateTime(posledny(0).Rok, posledny(0).Mesiac, 1)
                        vypoctoveObdobieOd = New DateTime(posledny(0).Rok, 1, 1)
                    End If
                End If
            End With

        End If

        ' Without the 2023 flag the interruption start is cleared; being ByVal, this only affects
        ' later steps here.
        If Not in_PrechodRok2023 Then
            in_PoisteniePoPreruseniOd = Nothing
        End If

        ' Modes 3 to 5 count from the first month of employment, but never earlier than 2013; mode
        ' 1 never starts before 2011.
        If in_NepravidelnyPrijem > 2 AndAlso in_NepravidelnyPrijem < 6 Then
            vypoctoveObdobieOd = New DateTime(lPracPomer.Zaciatok.Year, lPracPomer.Zaciatok.Month, 1)
        End If

        If in_NepravidelnyPrijem = 1 Then
            If vypoctoveObdobieOd < New DateTime(2011, 1, 1) Then
                vypoctoveObdobieOd = New DateTime(2011, 1, 1)
            End If
        ElseIf in_NepravidelnyPrijem > 2 AndAlso in_NepravidelnyPrijem < 6 Then
            If vypoctoveObdobieOd < New DateTime(2013, 1, 1) Then
                vypoctoveObdobieOd = New DateTime(2013, 1, 1)
            End If
        End If

        ' An employment starting inside the window cuts the window's start to its first month.
        If lPracPomer.Zaciatok > vypoctoveObdobieOd Then
            vypoctoveObdobieOd = New DateTime(lPracPomer.Zaciatok.Year, lPracPomer.Zaciatok.Month, 1)
            in_PoisteniePoPreruseniOd = lPracPomer.Zaciatok
        End If


        ' Hands the caller the day after the employment end through the ByRef parameter, unless
        ' the 2023 flag is set.
        If lPracPomer.Koniec <> CDate(Nothing) AndAlso Not in_PrechodRok2023 Then
            in_PoisteniePoPreruseniOdKoniec = lPracPomer.Koniec.AddDays(1)
        End If


        Dim dzmpvz = New Dictionary(Of DateTime, Dictionary(Of String, Integer))


        Dim SpTieZivotneZp = New XPQuery(Of tSocPoistovnaOdvody)(EditUOW)
        Dim TempVypocitanaBruttoMzdaSpolu As Decimal = 0
        ' The employee's other employments, used later by PridajMesiacNaRozdelenieVymerZakladu.
        Dim ZoznamPracovnychPomerov As New List(Of PamMzdyVypocet)
        For Each kvp In DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)
            If kvp.Key <> lPracPomer.Oid Then
                ZoznamPracovnychPomerov.Add(kvp.Value)
            End If
        Next
        ' Modes 0, 1, 2 and 7 or more only: the window is cut after the latest listed-type absence
        ' that ended inside it.
        If in_NepravidelnyPrijem < 3 Or in_NepravidelnyPrijem > 6 Then
            Dim sc = New SortingCollection
            ' Absences with no ObdobieDo match the query but are skipped in the loop, because they
            ' have no end to restart from.
            Dim poc8 = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost),
                                CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2} Is NULL Or ({3} >= ? And {4} <= ?))",
                                                                               "PracPomer", "Oid",
                                                                               "ObdobieDo", "ObdobieDo", "ObdobieDo"),
                                                                               lPracPomer.Oid, vypoctoveObdobieOd,
                                                                     New DateTime(lpAktualnyMesiac.Year, lpAktualnyMesiac.Month, DajPocetKalendarnychDniVMesiaci(lpAktualnyMesiac.Month, lpAktualnyMesiac.Year))))
            sc.Add(New SortProperty("ObdobieDo", DevExpress.Xpo.DB.SortingDirection.Descending))
            poc8.Sorting = sc
            For Each r In poc8
                Dim npr = CType(r, tPamNepritomnost)
                If "|5|1017|1014|1015|17|18|61|221|72|".Contains("|" + CInt(npr.DruhNepritomnosti).ToString + "|") Then
                    If npr.ObdobieDo = CDate(Nothing) Then
                        Continue For
                    End If
                    ' The new start is the month of the day after the absence, e.g. an end of
                    ' 2024-03-31 gives 2024-04-01.
                    in_PoisteniePoPreruseniOd = npr.ObdobieDo.AddDays(1)
                    vypoctoveObdobieOd = New DateTime(in_PoisteniePoPreruseniOd.Year, in_PoisteniePoPreruseniOd.Month, 1)
                    Exit For
                End If
            Next
        End If


        If vypoctoveObdobieOd > CDate(Nothing) AndAlso lpAktualnyMesiac > CDate(Nothing) Then
            ' Counts months from the month numbers alone, e.g. current 2024-05-01 and start
            ' 2024-02-01 give 4 iterations: May, April, March, February.
            Dim pocetMesiacov As Integer = lpAktualnyMesiac.Month - vypoctoveObdobieOd.Month + 1
            For i As Integer = 0 To pocetMesiacov - 1 Step 1
                'dajSpZivot
                Dim SpMaximalnyVZ As Decimal = (From c In SpTieZivotneZp.Where(Function(c) c.PlatnostOd <= New DateTime(lpAktualnyMesiac.Year, lpAktualnyMesiac.Month, 1) And c.OdvodPreStat.Oid = lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid).OrderByDescending(Function(c) c.PlatnostOd) Select vz = c.SpMaximalnyVZ).Take(1).ToList()(0)
                If in_NepravidelnyPrijem > 0 Then
                    PridajMesiacNaRozdelenieVymerZakladu(lPracPomer, in_NepravidelnyPrijem, lpAktualnyMesiac, vykazanyPocetDniNemocenskeho, dzmpvz, TempVypocitanaBruttoMzdaSpolu, ZoznamPracovnychPomerov, SpMaximalnyVZ)
                Else
                    If EditUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger >= 2023 Then
                        PridajMesiacNaRozdelenieVymerZakladu(lPracPomer, in_NepravidelnyPrijem, lpAktualnyMesiac, vykazanyPocetDniNemocenskeho, dzmpvz, TempVypocitanaBruttoMzdaSpolu, ZoznamPracovnychPomerov, SpMaximalnyVZ)
                    Else
                        ' Before 2023 without irregular income every month gets SP and UP set to
                        ' 1; Add throws if the same date is added twice.
                        Dim d1 = New Dictionary(Of String, Integer)
                        d1.Add("SP", 1)
                        dzmpvz.Add(lpAktualnyMesiac, d1)
                        dzmpvz(lpAktualnyMesiac).Add("UP", 1)
                    End If
                End If
                ' Stepping back by whole months keeps the day, so a window ending on the 15th
                ' yields keys on the 15th of each month.
                lpAktualnyMesiac = lpAktualnyMesiac.AddMonths(-1)

                ' Stops once the step passes the start, even if the month-number count allowed
                ' more iterations.
                If lpAktualnyMesiac < vypoctoveObdobieOd Then
                    Exit For
                End If
            Next
        End If


        ' When no month was added and the current date equals the employment end, that date gets
        ' the SP and UP flags so the result is not empty.
        If lpAktualnyMesiac = lPracPomer.Koniec AndAlso dzmpvz.Count = 0 Then
            Dim d1 = New Dictionary(Of String, Integer)
            d1.Add("SP", 1)
            dzmpvz.Add(lpAktualnyMesiac, d1)
            dzmpvz(lpAktualnyMesiac).Add("UP", 1)
        End If
        Return dzmpvz
    End Function

End Class

End Namespace
