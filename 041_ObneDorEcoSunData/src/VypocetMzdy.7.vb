' Builds, for one employment, the set of months over which an assessment base is spread, keyed by
' year and month. The window starts as January to the current month of the class's Rok and Mesiac.
' It is then narrowed by the irregular-income code, by the interruption dates, by the employment
' end, by listed absence types and, when a flag is raised, by the last month with recorded work.
' The method then steps back one month at a time from the window end to its start. For each month
' it looks up the maximum base in force and either lets PridajMesiacNaRozdelenieVymerZakladu fill
' that month's entry or adds fixed entries. It reads EditUOW, DictPamMzdyVypocet and
' dc_PamMzdyVypocet, and passes the day after the employment end back through the ByRef argument.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.PLE
Imports System.Web
Imports System.Math
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Result keys are the year followed by a two-digit month, so March 2024 becomes 202403, and
    ''' months are added from the window end backwards. in_PoisteniePoPreruseniOdKoniec is ByRef, so
    ''' the value set near the end reaches the caller; in_PoisteniePoPreruseniOd is ByVal, so
    ''' changes to it stay inside this method.
    ''' </summary>
    Private Function DajZoznamMesiacovPreRozratanieVZ(ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_PoisteniePoPreruseniOd As Date, ByRef in_PoisteniePoPreruseniOdKoniec As Date, ByVal in_NepravidelnyPrijem As Integer, Optional in_PrechodRok2023 As Boolean = False) As Dictionary(Of Integer, Dictionary(Of String, Integer))
        Dim UkazZaciatkuVypoctu As Date = New Date(Rok, 1, 1)
        Dim UkazZaciatkuKoncaVypoctu As New Date(Rok, Mesiac, 1)
        Dim UzPoistenyV2025 As Boolean = False
        Dim PocetDniNemocenskychVMesiaciKedVZNepritomny8 As Integer = 0
        ' Both the employee Oid and the employment Oid must already be keys in DictPamMzdyVypocet,
        ' or the lookup throws.
        Dim PamMzdyVypocetVypocet = DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)

        ' Uses And, so both sides are evaluated. For code 6 with a stored year, the window covers
        ' January to the stored month of that year.
        If in_NepravidelnyPrijem = 6 And PamMzdyVypocetVypocet.RokNepravid_6 <> 0 Then
            UkazZaciatkuVypoctu = New Date(PamMzdyVypocetVypocet.RokNepravid_6, 1, 1)
            UkazZaciatkuKoncaVypoctu = New Date(PamMzdyVypocetVypocet.RokNepravid_6, PamMzdyVypocetVypocet.MesiacNepravid_6, 1)
        ElseIf in_PoisteniePoPreruseniOd <> Nothing AndAlso in_PoisteniePoPreruseniOdKoniec <> Nothing Then
            UkazZaciatkuVypoctu = in_PoisteniePoPreruseniOd
            UkazZaciatkuKoncaVypoctu = in_PoisteniePoPreruseniOdKoniec
        ElseIf PamMzdyVypocetVypocet.OtcovskeNepravidelny Then
            ' Unlike the other branches, the end here is the day before the stored date and need
            ' not be the first of a month.
            UkazZaciatkuKoncaVypoctu = PamMzdyVypocetVypocet.OtcovskeNepravidDatum.AddDays(-1).Date
        End If
        ' If the employment ended before the window end month, the window runs from January to the
        ' end month of the year in which it ended.
        If in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec < UkazZaciatkuKoncaVypoctu Then
            UkazZaciatkuVypoctu = New Date(in_PracPomer.Koniec.Value.Year, 1, 1)
            UkazZaciatkuKoncaVypoctu = New Date(in_PracPomer.Koniec.Value.Year, in_PracPomer.Koniec.Value.Month, 1)
            If in_PracPomer.Koniec <> Nothing Then
                ' When an absence of one of the listed types ends exactly on the employment end
                ' date, the window end moves to the start of that absence.
                Dim inNepritomnostColl As XPCollectionSun = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.Oid)} = ? And {NameOf(tPamNepritomnost.ObdobieDo)} = ? And {NameOf(tPamNepritomnost.DruhNepritomnosti)} IN ('5','1017','1014','1015','17','18','61','221','72')", in_PracPomer.Oid, in_PracPomer.Koniec))
                If inNepritomnostColl.Count > 0 Then
                    UkazZaciatkuKoncaVypoctu = DirectCast(inNepritomnostColl.Object(0), tPamNepritomnost).ObdobieOd
                End If
            End If
            ' Totals sickness-insurance days over all of the employee's employments for the end
            ' month. The field read depends on whether that month falls before 2026.
            If UkazZaciatkuKoncaVypoctu.Year < 2026 Then
                PocetDniNemocenskychVMesiaciKedVZNepritomny8 = CInt(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.DniNemPoistZaPPSpolu)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=?", in_PracPomer.Zamestnanec.Oid, UkazZaciatkuKoncaVypoctu.Year, UkazZaciatkuKoncaVypoctu.Month)))
            Else
                PocetDniNemocenskychVMesiaciKedVZNepritomny8 = CInt(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetDniNemocenskehoPoistenia)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=?", in_PracPomer.Zamestnanec.Oid, UkazZaciatkuKoncaVypoctu.Year, UkazZaciatkuKoncaVypoctu.Month)))
            End If
            Dim PamMzdyVypocetZaMesiac As tPamMzdyVypocet = DirectCast(EditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=?", in_PracPomer.Zamestnanec.Oid, UkazZaciatkuKoncaVypoctu.Year, UkazZaciatkuKoncaVypoctu.Month)), tPamMzdyVypocet)
            ' Zero days together with an existing record that is not flagged for the report raises
            ' UzPoistenyV2025. That triggers the search below for the last month with activity.
            If PocetDniNemocenskychVMesiaciKedVZNepritomny8 = 0 AndAlso PamMzdyVypocetZaMesiac IsNot Nothing AndAlso PamMzdyVypocetZaMesiac.TiezZaraditDoPrilVykazuSP = False Then
                UzPoistenyV2025 = True
            End If
        Else
            If in_NepravidelnyPrijem = 1 Then ' nepoistenie (TR, Obycajno 8 TPP)
                ' Absences of the listed types that start before the window end, newest first.
                Dim PamNeri As XPCollectionSun = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<? And {NameOf(tPamNepritomnost.DruhNepritomnosti)} IN ('5','3009','3010')", in_PracPomer.Oid, UkazZaciatkuKoncaVypoctu), New SortProperty($"{NameOf(tPamNepritomnost.ObdobieOd)}", DevExpress.Xpo.DB.SortingDirection.Descending))
                If PamNeri IsNot Nothing AndAlso PamNeri.Count > 0 Then
                    ' The end becomes the day before the latest such absence, and the start
                    ' becomes 1 January of that year. For example, an absence from 2024-06-10
                    ' gives an end of 2024-06-09 and a start of 2024-01-01.
                    UkazZaciatkuKoncaVypoctu = DirectCast(PamNeri.Object(0), tPamNepritomnost).ObdobieOd.AddDays(-1)
                    UkazZaciatkuVypoctu = New Date(UkazZaciatkuKoncaVypoctu.Year, 1, 1)
                    ' If the next older absence ends after that 1 January, the window starts on
                    ' its end date instead.
                    If PamNeri.Count > 1 AndAlso DirectCast(PamNeri.Object(1), tPamNepritomnost).ObdobieDo > UkazZaciatkuVypoctu Then
                        UkazZaciatkuVypoctu = DirectCast(PamNeri.Object(1), tPamNepritomnost).ObdobieDo
                    End If
                End If
            Else
                If DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PocetDniNemocenskehoPoistenia = 0 Then
                    UzPoistenyV2025 = True
                End If
            End If
        End If

        If UzPoistenyV2025 Then

            ' Finds this employment's latest month strictly before the end month that has worked
            ' hours, the PnOsetrovMater amount, holiday hours or the report flag.
            Dim lm_ = (From c In dc_PamMzdyVypocet Where c.PracPomer.Oid = in_PracPomer.Oid And (c.OdpracovaneHodiny > 0 Or c.PnOsetrovMater > 0 Or c.PocetHodinDovolenka > 0 Or c.TiezZaraditDoPrilVykazuSP) And (c.Rok = UkazZaciatkuKoncaVypoctu.Year And c.Mesiac < UkazZaciatkuKoncaVypoctu.Month Or c.Rok < UkazZaciatkuKoncaVypoctu.Year) Order By c.Rok Descending, c.Mesiac Descending Select c.Rok, c.Mesiac).ToList.Take(1)

            If lm_.Count > 0 Then
                ' Code 6 with a stored year keeps its window unchanged. Code 1 keeps the end taken
                ' from the absence and only moves the start to January of the found year.
                If in_NepravidelnyPrijem = 6 And PamMzdyVypocetVypocet.RokNepravid_6 <> 0 Then
                Else
                    If in_NepravidelnyPrijem = 1 Then
                    Else
                        ' For example, if the last active month is 2024-09, the window becomes
                        ' 2024-01-01 to 2024-09-01.
                        UkazZaciatkuKoncaVypoctu = New Date(lm_(0).Rok, lm_(0).Mesiac, 1)
                    End If
                    UkazZaciatkuVypoctu = New Date(lm_(0).Rok, 1, 1)
                End If
            End If

        End If
        If in_PrechodRok2023 = False Then
            in_PoisteniePoPreruseniOd = Nothing
        End If
        ' Codes 3 to 5 start from the first day of the employment start month. That start is then
        ' kept no earlier than 2013-01-01, while code 1 is kept no earlier than 2011-01-01.
        If in_NepravidelnyPrijem > 2 AndAlso in_NepravidelnyPrijem < 6 Then
            UkazZaciatkuVypoctu = New Date(in_PracPomer.Zaciatok.Year, in_PracPomer.Zaciatok.Month, 1)
        End If
        If in_NepravidelnyPrijem = 1 Then
            If UkazZaciatkuVypoctu < New Date(2011, 1, 1) Then
                UkazZaciatkuVypoctu = New Date(2011, 1, 1)
            End If
        ElseIf in_NepravidelnyPrijem > 2 AndAlso in_NepravidelnyPrijem < 6 Then
            If UkazZaciatkuVypoctu < New Date(2013, 1, 1) Then
                UkazZaciatkuVypoctu = New Date(2013, 1, 1)
            End If
        End If

        ' The window never starts before the month in which the employment began.
        If in_PracPomer.Zaciatok > UkazZaciatkuVypoctu Then
            '--bude UZ tu problem len ak PPom bude spraveny v dnes v aktualnom roku, na zaciatku roka a za stare obdobia!!!
            UkazZaciatkuVypoctu = New Date(in_PracPomer.Zaciatok.Year, in_PracPomer.Zaciatok.Month, 1)
            in_PoisteniePoPreruseniOd = in_PracPomer.Zaciatok
        End If

        If (in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> Nothing) AndAlso in_PrechodRok2023 = False Then
            ' For example, an employment ending on 2024-04-30 returns 2024-05-01 to the caller.
            in_PoisteniePoPreruseniOdKoniec = in_PracPomer.Koniec.Value.AddDays(1)
        End If

        Dim DictPoistenie As Dictionary(Of Integer, Dictionary(Of String, Integer)) = New Dictionary(Of Integer, Dictionary(Of String, Integer))
        Dim DC_SocPoistovnaOdvody As New XPQuery(Of tSocPoistovnaOdvody)(EditUOW)
        Dim NadRamec As Decimal = 0
        ' Calculation records of the employee's other employments, passed on to the helper for
        ' each month.
        Dim ListZachevaciPracPomer = (From PP In DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid) Where PP.Key <> in_PracPomer.Oid Select PP.Value).ToList
        ' Codes 3 to 6 skip the absence scan below.
        If in_NepravidelnyPrijem >= 3 AndAlso in_NepravidelnyPrijem <= 6 Then

        Else
            ' Absences of this employment that are open-ended or end between the window start and
            ' the day that DajPocetKalendarnychDniVMesiaci gives for the end month.
            Dim PoistenieNeri = New XPCollectionSun(EditUOW, GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.Oid)} = ? And ({NameOf(tPamNepritomnost.ObdobieDo)} Is NULL Or ({NameOf(tPamNepritomnost.ObdobieDo)} >= ? And {NameOf(tPamNepritomnost.ObdobieDo)} <= ?))", in_PracPomer.Oid, UkazZaciatkuVypoctu, New Date(UkazZaciatkuKoncaVypoctu.Year, UkazZaciatkuKoncaVypoctu.Month, DajPocetKalendarnychDniVMesiaci(UkazZaciatkuKoncaVypoctu.Month, UkazZaciatkuKoncaVypoctu.Year))))
            Dim varSortkolekcie As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
            varSortkolekcie.Add(New DevExpress.Xpo.SortProperty($"{NameOf(tPamNepritomnost.ObdobieDo)}", DevExpress.Xpo.DB.SortingDirection.Descending))
            PoistenieNeri.Sorting = varSortkolekcie
            For Each rec As tPamNepritomnost In PoistenieNeri
                ' The pipe delimiters make a code match only as a whole value, so 5 does not match
                ' inside 15 or 1015. Open-ended absences are skipped by the next check.
                If "|5|1017|1014|1015|17|18|61|221|72|".Contains($"|{CInt(rec.DruhNepritomnosti).ToString}|") Then
                    If rec.ObdobieDo <> Nothing Then
                        in_PoisteniePoPreruseniOd = rec.ObdobieDo.AddDays(1)
                        ' The newest qualifying absence moves the start to the month of the day
                        ' after it ends. An absence ending 2024-03-31 gives 2024-04-01, while one
                        ' ending 2024-03-15 gives 2024-03-01.
                        UkazZaciatkuVypoctu = New Date(in_PoisteniePoPreruseniOd.Year, in_PoisteniePoPreruseniOd.Month, 1)
                        Exit For
                    End If
                End If
            Next
        End If
        ' Both dates must be later than Date.MinValue for any month to be built.
        If UkazZaciatkuVypoctu > Nothing AndAlso UkazZaciatkuKoncaVypoctu > Nothing Then
            ' The loop runs at most end month minus start month plus one times. For example, a
            ' window from 2024-01 to 2024-05 visits May, April, March, February and January, then
            ' exits once the end drops to December 2023.
            For i As Integer = 0 To UkazZaciatkuKoncaVypoctu.Month - UkazZaciatkuVypoctu.Month '03V2024 spravene dovodom vzniku pripadu - presah z MP do 2026
                ' Takes the newest maximum base valid on the first day of the current month for
                ' the state of the employee's insurer. Because the end date moves each pass, each
                ' month gets its own value.
                Dim SP As Decimal = (From c In DC_SocPoistovnaOdvody Where c.PlatnostOd <= New Date(UkazZaciatkuKoncaVypoctu.Year, UkazZaciatkuKoncaVypoctu.Month, 1) And c.OdvodPreStat.Oid = in_PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid Order By c.PlatnostOd Descending Select c.SpMaximalnyVZ).Take(1).ToList()(0)

                If in_NepravidelnyPrijem > 0 Then
                    PridajMesiacNaRozdelenieVymerZakladu(in_PracPomer, in_NepravidelnyPrijem, UkazZaciatkuKoncaVypoctu, PocetDniNemocenskychVMesiaciKedVZNepritomny8, DictPoistenie, NadRamec, ListZachevaciPracPomer, SP)
                Else
                    ' With a code of 0 or less, the helper is used only when the application year
                    ' parses to 2023 or later. Otherwise each month gets SP=1, UP=1 and KalDni=0.
                    If ExtensionsString.ToInteger(EditUOW.AplikaciaData.ROT.AppRok.Rok) >= 2023 Then
                        PridajMesiacNaRozdelenieVymerZakladu(in_PracPomer, in_NepravidelnyPrijem, UkazZaciatkuKoncaVypoctu, PocetDniNemocenskychVMesiaciKedVZNepritomny8, DictPoistenie, NadRamec, ListZachevaciPracPomer, SP)
                    Else
                        Dim test As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)
                        test.Add("SP", 1)
                        Dim MesiacKod1 As Integer = CInt(UkazZaciatkuKoncaVypoctu.Year.ToString & UkazZaciatkuKoncaVypoctu.Month.ToString.PadLeft(2, "0"c))
                        ' Dictionary.Add throws if the same month key is added twice.
                        DictPoistenie.Add(MesiacKod1, test)
                        DictPoistenie(MesiacKod1).Add("UP", 1)
                        DictPoistenie(MesiacKod1).Add("KalDni", 0)
                    End If
                End If
                UkazZaciatkuKoncaVypoctu = UkazZaciatkuKoncaVypoctu.AddMonths(-1)
                'nie je riadok POdiel!!!
                If UkazZaciatkuKoncaVypoctu < UkazZaciatkuVypoctu Then
                    Exit For
                End If

            Next i
        End If
        ' When nothing was collected and the window end equals the employment end, one entry with
        ' SP=1 and UP=1 is added for that month. A missing Koniec is compared as Date.MinValue, so
        ' this case cannot arise without an end date.
        If UkazZaciatkuKoncaVypoctu = If(in_PracPomer.Koniec, Date.MinValue) AndAlso DictPoistenie.Count = 0 Then
            'ak po prerusenej pracovnej zmluve bol vytvoreny pP v tomto mesiaci (to som zistil pri tom, kde sa riesia poistenia pri staroboeh poisteniach) dopln sa taky ZZALK ASI POMOC PRI 88 4002 pri nastaveni v nastaveni zamestnanca Padren falsle a zacne v aktualnom mesiaci, kde MD je K a pocitame KV a niecom sa meni OT003-09-11
            Dim test As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)
            test.Add("SP", 1)
            Dim MesiacKod1 As Integer = CInt(UkazZaciatkuKoncaVypoctu.Year.ToString & UkazZaciatkuKoncaVypoctu.Month.ToString.PadLeft(2, "0"c))
            DictPoistenie.Add(MesiacKod1, test)
            DictPoistenie(MesiacKod1).Add("UP", 1)
        End If

        Return DictPoistenie
    End Function

End Class
