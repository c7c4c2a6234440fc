' Builds tPamOznamenieZP records for the month of the application's current period, either for
' every employee or only for the one passed in. VytvorenieOznameniaPreZP first deletes that
' month's records that were created by the program and have no DatumVytvoreniaOznamenia. It then
' walks four sources in a fixed order: absences starting in the month, absences ending in the
' month, deviations with code "126", and payroll results. Before each insert, the code looks for
' an existing record with the same employee, code, date and Platnost ("Z" or "K"). All inserts go
' through VytvorZaznamPamOznamenieZP, which commits each record at once.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Public Class VypocetOznameniaZP2

    ''' <summary>
    ''' Keeps no state and ignores its argument; every method takes the unit of work as a parameter
    ''' instead.
    ''' </summary>
    Public Sub New(uowVypocet As UnitOfWorkEcoSun)
    End Sub

    ''' <summary>
    ''' Passing lZamestnanec restricts every query below to that employee; Nothing processes all
    ''' employees. The month comes from ROT.Obdobie and the year from ROT.AppRok, so the period must
    ''' hold a month from 1 to 12, or the New Date below throws.
    ''' </summary>
    Public Sub VytvorenieOznameniaPreZP(ByVal lUow As UnitOfWorkEcoSun, Optional lZamestnanec As tPamKmen = Nothing)
        'pozor treba ziskat obdobie bez roka a rok bez obdobia
        Dim lMesiac As Integer = CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Dim lRok As Integer = CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        'nastavime si prve a posledny datum v mesiaci ktorym zaujmeme 
        Dim ldatPrve As Date = New Date(lRok, lMesiac, 1)
        ' Going one month forward and one day back gives the month's last day, e.g. month 4 gives
        ' the 30th and month 2 of a leap year gives the 29th.
        Dim ldatPoslednyden As Date = ldatPrve.AddMonths(1).AddDays(-1)

        ' The delete runs before anything is generated, so a rerun rebuilds the program-made
        ' records from scratch. Hand-entered or already-produced records survive the delete, and
        ' the lookups below then find them and skip their dates instead of adding duplicates.
        Call VymazOznameniaPreZP(lUow, ldatPrve, ldatPoslednyden, lZamestnanec)

        'v mesiaci 1C, COD, 2N..tie do prveho mesiaca  2R tuto moznost zrusit len do zac. mesiaca a 2Y a 2D  ..ostavaju v tom case do konca

        'na zaciatok mesiaca plati povinnost kod z n
        Dim lcritOZP As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.ObdobieOd)}>=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And {NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.NepravidelnyPrijem)}<>?", ldatPrve, ldatPoslednyden, True)
        ' The employee filter is ANDed onto the base criteria; the same pattern repeats for every
        ' query in this method.
        If lZamestnanec IsNot Nothing Then
            lcritOZP = GroupOperator.Combine(GroupOperatorType.And, lcritOZP, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", lZamestnanec.Oid))
        End If
        ' Covers absences whose ObdobieOd falls inside the month; the criteria already leave out
        ' employments flagged NepravidelnyPrijem.
        Dim lNepritZacMesiaca As New XPCollectionSun(Of tPamNepritomnost)(lUow, lcritOZP)

        If lNepritZacMesiaca.Count > 0 Then
            For Each NepritomnostOZP As tPamNepritomnost In lNepritZacMesiaca
                ' Hourly absences and employments of DruhZamestnania "009" never produce a record
                ' from this pass.
                If NepritomnostOZP.HodinovaNepritomnost Then Continue For
                If NepritomnostOZP.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then Continue For
                If NepritomnostOZP.PracPomer.NepravidelnyPrijem Then Continue For
                '47138 - sukonrtolovat aj poviunnost aj zaciatok aj koniec mesiaca 
                Dim lKodOznamenia As String = DajKodOznamenia(NepritomnostOZP)
                ' An empty code from DajKodOznamenia means the absence kind is not reported, so
                ' nothing is checked or created.
                If Not String.IsNullOrEmpty(lKodOznamenia) Then KontrolaOznameniaZP(lUow, lKodOznamenia, NepritomnostOZP)
            Next
        End If


        'vsetky neprimomnosti ktore skoncili v mesiaci do konca mesiaca
        Dim lcritNepritKoniec As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.ObdobieDo)}>=? And {NameOf(tPamNepritomnost.ObdobieDo)}<=? And {NameOf(tPamNepritomnost.ObdobieOd)}<? And {NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.NepravidelnyPrijem)}<>?", ldatPrve, ldatPoslednyden, ldatPoslednyden, True)
        If lZamestnanec IsNot Nothing Then
            lcritNepritKoniec = GroupOperator.Combine(GroupOperatorType.And, lcritNepritKoniec, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", lZamestnanec.Oid))
        End If
        Dim lNepritKonMesiaca As New XPCollectionSun(Of tPamNepritomnost)(lUow, lcritNepritKoniec)

        If lNepritKonMesiaca.Count > 0 Then
            For Each NepritomnostOZP As tPamNepritomnost In lNepritKonMesiaca
                If NepritomnostOZP.HodinovaNepritomnost Then Continue For
                If NepritomnostOZP.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then Continue For
                If NepritomnostOZP.PracPomer.NepravidelnyPrijem Then Continue For
                Dim lKodOznamenia As String = DajKodOznamenia(NepritomnostOZP)
                ' The True flag makes KontrolaOznameniaZP work with the absence's end (ObdobieDo,
                ' Platnost "K") instead of its start.
                If Not String.IsNullOrEmpty(lKodOznamenia) Then KontrolaOznameniaZP(lUow, lKodOznamenia, NepritomnostOZP, True)
            Next
        End If

        'v tejto casti spracujeme početOČ - 2D, pri vypocte odchyliek cislo 126
        Dim lcritOch2D As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamOdchylka.Kod)}=?", lMesiac, "126")
        If lZamestnanec IsNot Nothing Then
            lcritOch2D = GroupOperator.Combine(GroupOperatorType.And, lcritOch2D, CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", lZamestnanec.Oid))
        End If
        Dim lOdchylkyZacMes As New XPCollectionSun(Of tPamOdchylky)(lUow, lcritOch2D)

        If lOdchylkyZacMes.Count > 0 Then
            For Each Odch As tPamOdchylky In lOdchylkyZacMes
                ' This pass is the reverse of the absence passes: it keeps only DruhZamestnania
                ' "009" and skips all others.
                If Odch.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                    ' 55472 počet odpracovaných hodín ak su
                    'Pocet odpracovanych hodin pre men. nem. dochodcu treba sledovat vzdy aj ked je to hodnota 0
                Else
                    Continue For
                End If
                If Odch.PracPomer.NeodhlasovatZPDohoda Then Continue For
                ' Only the three listed ZdravotnyStav values go on; any other state is skipped.
                If Not (Odch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca OrElse Odch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca OrElse Odch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod) Then Continue For
                If Odch.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta OrElse Odch.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then Continue For
                If Odch.PracPomer.NepravidelnyPrijem Then Continue For
                ' Employees with no ZdravotnaPoist are skipped, since the new record copies that
                ' insurer.
                If Odch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then Continue For
                If Odch.PracPomer.NeodhlasovatZPDohoda Then Continue For

                ' The deviation overload builds the start and end dates from Hodnota1 and Hodnota2
                ' rather than from the month bounds.
                Call KontrolaOznameniaZP(lUow, "2D", Odch)
            Next
        End If

        'teraz budeme generovat 2Y a 2D 
        Dim lMesiacRok As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", lMesiac, lRok)
        ' Matches payroll rows with a nonzero ZdravotnePoistenieZamestnanec where the employment
        ' either has irregular income or ended before the first day of this month.
        Dim lPracVztahyTS As CriteriaOperator = CriteriaOperator.Parse($"(({NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.NepravidelnyPrijem)}=? And {NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanec)}<>?) Or ({NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Koniec)}<? And {NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanec)}<>?))", True, 0, ldatPrve, 0)
        Dim lcritMzdy As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, lMesiacRok, lPracVztahyTS)

        If lZamestnanec IsNot Nothing Then
            lcritMzdy = GroupOperator.Combine(GroupOperatorType.And, lcritMzdy, CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", lZamestnanec.Oid))
        End If
        Dim lMzdyOznamenia As New XPCollectionSun(Of tPamMzdyVypocet)(lUow, lcritMzdy)

        ' Reset on every iteration: "2D" for DruhZamestnania "009", "2Y" for all others.
        Dim KodOznamenia As String = String.Empty
        If lMzdyOznamenia.Count > 0 Then
            For Each Mzdy As tPamMzdyVypocet In lMzdyOznamenia
                If Mzdy.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                    KodOznamenia = "2D"
                Else
                    KodOznamenia = "2Y"
                End If
                '42978 - opravujme ak je datum deleteu 0 urobit 
                Dim lZaznamOzamenia As tPamOznamenieZP = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", Mzdy.PracPomer.Zamestnanec.Oid, KodOznamenia, ldatPoslednyden, "Z"))
                If lZaznamOzamenia Is Nothing Then
                    VytvorZaznamOznamenia(lUow, KodOznamenia, "Z", ldatPoslednyden, Mzdy)
                End If
                ' The variable is reused for the "K" lookup; the "Z" result is not needed after
                ' the check above.
                lZaznamOzamenia = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", Mzdy.PracPomer.Zamestnanec.Oid, KodOznamenia, ldatPoslednyden, "K"))
                If lZaznamOzamenia Is Nothing Then
                    VytvorZaznamOznamenia(lUow, KodOznamenia, "K", ldatPoslednyden, Mzdy)
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Deletes only rows with a null DatumVytvoreniaOznamenia, a Datum inside the given range and
    ''' SposobZadania Programovo, narrowed to one employee when one is given.
    ''' </summary>
    Private Sub VymazOznameniaPreZP(ByVal lUow As UnitOfWorkSun, ByVal lodDatum As Date, ByVal ldoDatum As Date, ByVal lZamestnanec As tPamKmen)
        Dim lcritVymazatOznamenie As CriteriaOperator = CriteriaOperator.Parse($"Isnull({NameOf(tPamOznamenieZP.DatumVytvoreniaOznamenia)}) And {NameOf(tPamOznamenieZP.Datum)}>=? And {NameOf(tPamOznamenieZP.Datum)}<=? And {NameOf(tPamOznamenieZP.SposobZadania)}=?", lodDatum, ldoDatum, enumSposobZadania.Programovo)
        If lZamestnanec IsNot Nothing Then
            lcritVymazatOznamenie = GroupOperator.Combine(GroupOperatorType.And, lcritVymazatOznamenie, CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", lZamestnanec.Oid))
        End If
        Dim lVymazOZP As New XPCollection(Of tPamOznamenieZP)(lUow, lcritVymazatOznamenie)
        If lVymazOZP.Count > 0 Then
            lUow.Delete(lVymazOZP)
        End If
        ' Commits even when nothing was deleted, so the removal is stored before the generation
        ' passes start looking up existing records.
        lUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deviation variant: Hodnota1 is the start day and Hodnota2 the end day within the deviation's
    ''' iMesiac. A zero end day means a one-day span, e.g. Hodnota1 = 5 and Hodnota2 = 0 put both
    ''' records on day 5.
    ''' </summary>
    Private Sub KontrolaOznameniaZP(lUow As UnitOfWorkSun, lKodOznamenia As String, lOdch As tPamOdchylky)
        ' Hodnota1 must be a valid day of that month, or the Date constructor throws.
        Dim lDatumZO As New Date(CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), lOdch.iMesiac, CInt(lOdch.Hodnota1))
        Dim lDatumDO As Date = Nothing
        If lOdch.Hodnota2 <> 0 Then
            lDatumDO = New Date(CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), lOdch.iMesiac, CInt(lOdch.Hodnota2))
        Else
            lDatumDO = lDatumZO
        End If

        ' A "Z" record is added at the start date and a "K" record at the end date, each only if
        ' no matching record already exists.
        Dim lOznamenie As tPamOznamenieZP = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lOdch.PracPomer.Zamestnanec.Oid, lKodOznamenia, lDatumZO, "Z"))
        If lOznamenie Is Nothing Then
            VytvorZaznamOznamenia(lUow, lKodOznamenia, "Z", lDatumZO, lOdch)
        End If

        lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lOdch.PracPomer.Zamestnanec.Oid, lKodOznamenia, lDatumDO, "K"))
        If lOznamenie Is Nothing Then
            VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lDatumDO, lOdch)
        End If

    End Sub
    ''' <summary>
    ''' Absence variant. With laplikovatDatumDO False it handles the start (ObdobieOd, "Z"); with
    ''' True it handles the end (ObdobieDo, "K"). When a new record is created for code "1C", it
    ''' also writes a neighbouring "2" or "2Y" record.
    ''' </summary>
    Private Sub KontrolaOznameniaZP(lUow As UnitOfWorkSun, lKodOznamenia As String, lNeprit As tPamNepritomnost, Optional laplikovatDatumDO As Boolean = False)

        Dim ldatumZaciatkuOznam As Date
        Dim lDatZacDalsihoMesiaca As Date = New Date(CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1, 0, 0, 0).AddMonths(1)

        ' Last second of the current month, e.g. month 3 gives the 1st of month 4 at midnight
        ' minus one second, so times on the last day still count as inside the month.
        ldatumZaciatkuOznam = lDatZacDalsihoMesiaca.AddSeconds(-1)

        Dim lOznamenie As tPamOznamenieZP = Nothing
        If laplikovatDatumDO Then
            lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, lKodOznamenia, lNeprit.ObdobieDo, "K"))
        Else
            lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, lKodOznamenia, lNeprit.ObdobieOd, "Z"))
        End If

        ' All creation below happens only when no record exists for the date in question; on a
        ' rerun that already found one, the "1C" side records are not touched here either.
        If lOznamenie Is Nothing Then
            If laplikovatDatumDO Then
                VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lNeprit.ObdobieDo, lNeprit)
                If lKodOznamenia = "1C" Then
                    ' ak v mesici konci NP, vytvaraa sa hlaska odsuvaj sa mu dni, treba mu do dalsieho mesiaca vytvorit 2
                    lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, "2", lNeprit.ObdobieDo.AddDays(1), "Z"))
                    ' When the absence ends on the same day as the employment, no "2" record
                    ' follows. Instead, if this month's payroll row has nonzero
                    ' ZdravotnePoistenieZamestnanec, a "2Y" pair is dated on the month's last day.
                    If lNeprit.ObdobieDo = lNeprit.PracPomer.Koniec Then
                        ' skonceny priacovny vzstah, ak ma v mesiaci odvod na ZP, treba ho sledovat v 2Y
                        Dim lVyCode As tPamMzdyVypocet = lUow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", lNeprit.PracPomer.Oid, CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)))
                        If lVyCode IsNot Nothing Then
                            If lVyCode.ZdravotnePoistenieZamestnanec <> 0 Then
                                ' Rebuilt from the first of the month with no time part, so
                                ' lDatumKonca is a plain date such as the 31st and matches how
                                ' "2Y" records are dated in the payroll pass.
                                lDatZacDalsihoMesiaca = New Date(CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
                                lDatZacDalsihoMesiaca = lDatZacDalsihoMesiaca.AddMonths(1)
                                Dim lDatumKonca As Date = lDatZacDalsihoMesiaca.AddDays(-1)

                                lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, "2Y", lDatumKonca, "Z"))
                                If lOznamenie Is Nothing Then
                                    VytvorZaznamOznamenia(lUow, "2Y", "Z", lDatumKonca, lNeprit)
                                End If
                                lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, "2Y", lDatumKonca, "K"))
                                If lOznamenie Is Nothing Then
                                    VytvorZaznamOznamenia(lUow, "2Y", "K", lDatumKonca, lNeprit)
                                End If
                            End If
                        End If
                    Else
                        ' Otherwise a "2"/"Z" record starts the day after the absence ends, e.g.
                        ' an absence ending on the 14th gives a record dated the 15th.
                        If lOznamenie Is Nothing Then
                            VytvorZaznamOznamenia(lUow, "2", "Z", lNeprit.ObdobieDo.AddDays(1), lNeprit)
                        End If

                    End If
                End If
            Else
                ' Start side: the "Z" record goes through the absence filter. For "1C", a "2"/"K"
                ' record also closes the day before the absence starts, e.g. the 9th for an
                ' absence from the 10th. The code "2" always passes that filter.
                VytvorZaznamOznamenia(lUow, lKodOznamenia, "Z", lNeprit.ObdobieOd, lNeprit)
                If lKodOznamenia = "1C" Then
                    'ak vo svedodbe prichadzame zo skutocnosti ze NP na pracovisku plati od 1.10.2021, tak sa neponizuje...netreba uvadzat
                    lOznamenie = lUow.FindObject(Of tPamOznamenieZP)(CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Datum)}=? And {NameOf(tPamOznamenieZP.Platnost)}=?", lNeprit.PracPomer.Zamestnanec.Oid, "2", lNeprit.ObdobieOd.AddDays(-1), "K"))
                    If lOznamenie Is Nothing Then
                        VytvorZaznamOznamenia(lUow, "2", "K", lNeprit.ObdobieOd.AddDays(-1), lNeprit)
                    End If
                End If
            End If
        End If

        'ak skoncila neprit v mesiaci
        If lNeprit.ObdobieDo >= lNeprit.ObdobieOd AndAlso lNeprit.ObdobieDo <= ldatumZaciatkuOznam Then
            If laplikovatDatumDO = False Then
                VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lNeprit.ObdobieDo, lNeprit)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Absence variant that decides whether a record is written at all. "2N" always passes, "1C" is
    ''' dropped when its relevant date is on or after the fixed cutoff, and codes other than "1O",
    ''' "2N" and "1C" always pass.
    ''' </summary>
    Private Sub VytvorZaznamOznamenia(lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, ByVal in_Neprit As tPamNepritomnost)

        Dim lvyplnitOznamenie As Boolean = False
        'posleddny den v mesiaci - konci mesiac kodom 1O koniec OP a teda vtedy za obdobie od asi ak sa nezmenilo od 1.10.2021 plati 1O od do a potom za jedna mesiac kod 2
        If lKodOznamenia = "1O" Then
            ' The Not(...) OrElse form is true exactly when TypZamestnancaSPcislo is 14, 15, 16 or
            ' 17; for those types a "1O" record is always written.
            If Not (in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo <> 14 AndAlso in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo <> 15 AndAlso in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo <> 16) OrElse in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 17 Then
                lvyplnitOznamenie = True
            ElseIf Not (in_Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.Materské AndAlso in_Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.Nemoc_BezNP AndAlso in_Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné14d AndAlso in_Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.Ošetrovné90d) OrElse in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia Then
                If in_Neprit.ObdobieOd < New Date(2021, 10, 1) AndAlso lplatnost = "Z" Then
                    'treba sa pozrieto aky bol datum zaciatku
                    lvyplnitOznamenie = True
                ElseIf in_Neprit.ObdobieDo < New Date(2021, 10, 1) AndAlso in_Neprit.ObdobieDo <> Nothing Then
                    lvyplnitOznamenie = True
                ElseIf lplatnost = "K" AndAlso in_Neprit.ObdobieDo >= New Date(2021, 10, 1) Then
                    lvyplnitOznamenie = False
                Else
                    lvyplnitOznamenie = False
                End If
            ElseIf lplatnost = "K" AndAlso DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 <= 10 Then
                lvyplnitOznamenie = True
            ElseIf lplatnost = "K" AndAlso DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 > 10 Then
                'ak dlzka je dlhsia ako 10 d a od 1.10.2021 nevyplnat
                If in_Neprit.ObdobieDo < New Date(2021, 10, 1) Then
                    lvyplnitOznamenie = True
                Else
                    lvyplnitOznamenie = False
                End If
            Else
                ' Start ("Z") records for the remaining "1O" kinds are always written.
                lvyplnitOznamenie = True
            End If
            'neplatený zamestnanec
        ElseIf lKodOznamenia = "2N" Then
            lvyplnitOznamenie = True
            'rodisovsky 1C
        ElseIf lKodOznamenia = "1C" AndAlso lplatnost = "Z" AndAlso in_Neprit.ObdobieOd.Date >= New Date(2021, 10, 1) Then
            lvyplnitOznamenie = False
        ElseIf lKodOznamenia = "1C" AndAlso lplatnost = "K" AndAlso in_Neprit.ObdobieDo.Date >= New Date(2021, 10, 1) Then
            lvyplnitOznamenie = False
        Else
            lvyplnitOznamenie = True
        End If

        If lvyplnitOznamenie Then
            ' The absence itself is not stored; only its PracPomer, the date, the code and the
            ' Platnost reach the new record.
            Call VytvorZaznamPamOznamenieZP(lUow, in_Neprit.PracPomer, ldatum, lKodOznamenia, lplatnost)
        End If

    End Sub
    ''' <summary>
    ''' Deviation and payroll variants apply no filter; they write the record for the deviation's or
    ''' payroll row's employment directly.
    ''' </summary>
    Private Sub VytvorZaznamOznamenia(lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, ByVal in_Odch As tPamOdchylky)

        Call VytvorZaznamPamOznamenieZP(lUow, in_Odch.PracPomer, ldatum, lKodOznamenia, lplatnost)

    End Sub
    Private Sub VytvorZaznamOznamenia(lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, ByVal in_MzdyVypocet As tPamMzdyVypocet)

        Call VytvorZaznamPamOznamenieZP(lUow, in_MzdyVypocet.PracPomer, ldatum, lKodOznamenia, lplatnost)

    End Sub
    ''' <summary>
    ''' Employee, insurer and both Oid copies all come from the employment, while iMesiac and iRok
    ''' come from the current period rather than from in_datum. A "2" record dated in the next month
    ''' therefore still carries this month.
    ''' </summary>
    Private Sub VytvorZaznamPamOznamenieZP(ByVal in_Uow As UnitOfWorkSun, ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_datum As Date, ByVal in_KodOznamenia As String, ByVal in_Platnost As String)

        Dim lnPamOznamenie As New tPamOznamenieZP(CType(in_Uow, UnitOfWorkEcoSun)) With {.PracovnyPomer = in_PracPomer, .Datum = in_datum, .DatumVytvoreniaZaznamu = Today, _
                                                                        .Identifikator = in_PracPomer.Zamestnanec.Oid, .Kod = in_KodOznamenia, .iMesiac = CType(in_Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, _
                                                                        .Platnost = in_Platnost, .PracPomerOid = in_PracPomer.Oid, .iRok = CInt(CType(in_Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), _
                                                                        .Typ = 3, .Zamestnanec = in_PracPomer.Zamestnanec, .ZamestnanecOid = in_PracPomer.Zamestnanec.Oid, .ZdravotnaPoistovna = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist}

        ' Committing after each insert stores the record before the next FindObject lookup, so
        ' later duplicate checks in the same run can see it.
        in_Uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Maps an absence kind to its code: sickness, care, injury and maternity kinds give "1O",
    ''' parental leave gives "1C", and unpaid leave, absence and strike kinds give "2N". Every other
    ''' kind returns an empty string, which the callers skip.
    ''' </summary>
    Private Function DajKodOznamenia(ByRef in_Nepritomnost As tPamNepritomnost) As String

        Dim findKod As String = String.Empty 'https://www.socpoist.sk/file/domain/1/6888/Tlacpokyn_20220118.pdf
        Select Case in_Nepritomnost.DruhNepritomnosti
            Case enumDruhNepritomnosti.Nemoc : findKod = "1O"
            Case enumDruhNepritomnosti.Nemoc_BezNP : findKod = "1O"
            Case enumDruhNepritomnosti.Ošetrovné : findKod = "1O"
            Case enumDruhNepritomnosti.Ošetrovné14d : findKod = "1O"
            Case enumDruhNepritomnosti.Ošetrovné90d : findKod = "1O"
            Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia : findKod = "1O"
            Case enumDruhNepritomnosti.Nepracovný_úraz : findKod = "1O"
            Case enumDruhNepritomnosti.Pracovný_úraz : findKod = "1O"
            Case enumDruhNepritomnosti.Materské : findKod = "1O"
            Case enumDruhNepritomnosti.Rodičovská_dovolenka : findKod = "1C"
                'neprítomnost minder Zamtsnancov 810 stavIdentifikZamestnanca <1/ niesu od 10/2021
            Case enumDruhNepritomnosti.Riadna_dovolenka
            Case enumDruhNepritomnosti.Pracovné_voľno_s_náhradou
            Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
            Case enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada
            Case enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady : findKod = "2N"
            Case enumDruhNepritomnosti.Sprevádzanie_člena_rodiny
            Case enumDruhNepritomnosti.Náhradné_voľno
            Case enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady
            Case enumDruhNepritomnosti.Školské_voľno
            Case enumDruhNepritomnosti.Kĺzavé_voľno
            Case enumDruhNepritomnosti.Neplatené_voľno : findKod = "2N"
            Case enumDruhNepritomnosti.Absencia : findKod = "2N"
            Case enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky : findKod = "2N"
            Case enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni : findKod = "2N"
            Case enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom
            Case enumDruhNepritomnosti.Poveternostné_vplyvy
            Case enumDruhNepritomnosti.Štrajk : findKod = "2N"
            Case enumDruhNepritomnosti.Výkon_funkcie
            Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
            Case enumDruhNepritomnosti.Zánik_podporného_obdobia
        End Select

        Return findKod

    End Function

End Class
End Namespace
