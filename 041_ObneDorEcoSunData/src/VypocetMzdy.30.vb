' Payroll calculation steps for the current Rok and Mesiac that share two dictionaries.
' DictPamMzdyVypocet maps an employee Oid to a dictionary from employment-relation Oid to its
' calculation record. DictPamMzdyVypocetPolozky maps an employment-relation Oid to its list of
' wage items. OdvodyDan drives the per-employee sequence of contributions, tax, union fee and
' deductions. VymazMzdovePolozkyBezRodica deletes stored wage items of the period whose relation
' has no calculation record, and SkontrolujOdpracovaneHodiny writes warnings when an employee's
' yearly hours on agreement work reach a limit.
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Vypítavanie dane a odvodov zo ZP
    ''' </summary>
    ''' <param name="in_ZobrazProgressBar"></param>
    ''' <returns>Návratový kód (0 - ok, ina hodnota: vykonanie vypoctu sa nepodarilo)</returns>
    Public Function OdvodyDan(in_ZobrazProgressBar As Boolean) As Integer

        ' Ordinal of the employee being processed, shown in the progress text as "3 z 10" and
        ' incremented at the end of each pass.
        Dim lPoradie As Integer = 1

        If in_ZobrazProgressBar Then
            ' The splash range is the employee count, matching one SplashUpdate step per employee.
            Fw.Win.AplikaciaWin.SplashInit(DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet dane a odvodov", "", "", True, False)
        End If

        For Each lZamestnanecItemKey As Guid In DictPamMzdyVypocet.Keys

            If in_ZobrazProgressBar Then
                ' The displayed name is taken from the first calculation record in the employee's
                ' inner dictionary.
                Fw.Win.AplikaciaWin.SplashUpdate(String.Format("Zamestnanec: {2} ({0} z {1})", lPoradie, DictPamMzdyVypocet.Count, DictPamMzdyVypocet(lZamestnanecItemKey).Values(0).ZamestnanecCeleMeno), "", lPoradie, False)
            End If

            ' A -1 from the contribution or tax step stops the whole run at once and returns -1,
            ' so employees later in key order are not processed. Other return codes are ignored
            ' and the loop continues.
            If VypocitajOdvody(lZamestnanecItemKey) = -1 Then
                Return -1
            End If

            If VypocitajDan(lZamestnanecItemKey) = -1 Then
                Return -1
            End If

            ' Its return value is not checked. It reads the tax and contribution fields of the
            ' calculation records, so it has to stay after VypocitajOdvody and VypocitajDan.
            VypocitajOdbory(lZamestnanecItemKey)

            'Zrazky z ustanovizni poziadaviek
            If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac() >= 202201 Then
                'Upravene od 01/2022 pre urad prace
                VypocitajZrazky2022(lZamestnanecItemKey)
            Else
                VypocitajZrazky(lZamestnanecItemKey)
            End If

            lPoradie += 1


        Next

        If in_ZobrazProgressBar Then
            Fw.Win.AplikaciaWin.SplashClose(False)
        End If

        ' 0 is returned only after every employee has passed both the contribution and tax steps
        ' without -1.
        Return 0

    End Function
    ''' <summary>
    ''' Computes the union fee for each employment relation of one employee from the current month's
    ''' wage items. The fee is added as wage item M130.
    ''' </summary>
    Public Function VypocitajOdbory(in_ZamestnanecOid As Guid) As Integer
        If IsNothing(in_ZamestnanecOid) Then Return -2

        For Each lKeyItem As KeyValuePair(Of Guid, PamMzdyVypocet) In DictPamMzdyVypocet(in_ZamestnanecOid)
            Dim lPracPomer As tPamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", lKeyItem.Key))

            ' Every relation in the loop belongs to the same employee, so a missing union ends the
            ' method with 0 for all of them.
            If IsNothing(lPracPomer.Zamestnanec.PamKmenParametre.OdborovyZvaz) Then Return 0

            Dim lDanOdvodyOnPP As Decimal = 0

            Dim lOdborovyPrispevok As Decimal = 0

            ' Only relations whose parameters enable the union contribution get a fee.
            If lPracPomer IsNot Nothing AndAlso lPracPomer.Parametre.PrispevokOdbody Then

                Dim lDictListPamMzdyVypocetPolozky As generic.List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
                Dim lPamMzdyVypocet As PamMzdyVypocet = DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid)

                ' Base income is the current-month items whose wage item definition is marked as a
                ' union base.
                Dim lZakladneMzdyZamestnanec1 As List(Of PamMzdyVypocetPolozky) = lDictListPamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.ZakladOdbory)


                Dim lPrijem As Decimal = lZakladneMzdyZamestnanec1.Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                If PamNastaveniaGlobal.NahradaPrijmuOdbory Then
                    ' With the global setting on, items with code M1_136 also count as income.
                    Dim lZakladneMzdyZamestnanec2 As List(Of PamMzdyVypocetPolozky) = lDictListPamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M1_136")
                    lPrijem += lZakladneMzdyZamestnanec2.Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                End If


                ' Amounts subtracted from income: tax and its correction from earlier periods, the
                ' employee's insurance contributions, and related adjustments stored in the
                ' calculation record.
                lDanOdvodyOnPP = lPamMzdyVypocet.Dan + lPamMzdyVypocet.DanOpravaMinObdobia +
                                 lPamMzdyVypocet.IpOdvodZamestnanec + lPamMzdyVypocet.NpOdvodZamestnanec +
                                 lPamMzdyVypocet.PvnOdvodZamestnanec + lPamMzdyVypocet.SpOdvodZamestnanec + lPamMzdyVypocet.OspOdvodZamestnanec +
                                 lPamMzdyVypocet.ZdravotnePoistenieZamestnanec + lPamMzdyVypocet.DopocetDoMinPreZPZnec +
                                 lPamMzdyVypocet.VratenePoistneZPredchRokovZamestnanec

                ' Current-month items with code M964 are added to the subtracted amount.
                Dim lPrijemBrutoDoch As List(Of PamMzdyVypocetPolozky) = lDictListPamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M964")

                lDanOdvodyOnPP += lPrijemBrutoDoch.Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                If PamNastaveniaGlobal.ZapocPohotSluz = False Then
                    ' When ZapocPohotSluz is off, standby items are also subtracted. The item code
                    ' is searched within the text "M182,M3182,M2_182".
                    Dim lPohotovost As List(Of PamMzdyVypocetPolozky) = lDictListPamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And "M182,M3182,M2_182".Contains(x.MzdovaPolozka.Kod))
                    lDanOdvodyOnPP += lPohotovost.Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                End If

                'samotna vyska odborov v konkretnom zmestnanci

                lOdborovyPrispevok = ((lPrijem - lDanOdvodyOnPP) * lPracPomer.Zamestnanec.PamKmenParametre.OdborovyZvaz.PercentoPrispevku) / 100
                ' Fee = (income − subtracted) × percent / 100, rounded to cents with halves away
                ' from zero. For example, income 1200.50, subtracted 200 and percent 1 give
                ' 10.005, stored as 10.01.
                lOdborovyPrispevok = Math.Round(lOdborovyPrispevok, 2, MidpointRounding.AwayFromZero)

                ' A zero or negative result, for example when the subtracted amounts exceed
                ' income, adds no M130 item.
                If lOdborovyPrispevok > 0 Then

                    Dim lListPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid)

                    'Príspevok do odborov
                    Dim lDefMzdPolOdbory As tDefiniciaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M130", Nothing, 0, 0)

                    If Not lDefMzdPolOdbory Is Nothing Then
                        ' The M130 item is created only when its current definition is found. The
                        ' list is then stored again under the relation's Oid.
                        TestVytvorenieMzdovejPolozky(lListPolozky, lDefMzdPolOdbory, lOdborovyPrispevok, 0D)
                        'Aktualizuje list mzdových položiek v danom zamestnancovi
                        DictPamMzdyVypocetPolozky(lPracPomer.Oid) = lListPolozky
                    End If
                End If
            End If

        Next

        Return 0

    End Function

    ''' <summary>
    ''' Vymaze neaktualne alebo orfanove mzdove polozky pre vsetkych zamestnancov
    ''' </summary>
    ''' <param name="in_ZobrazProgressBar"></param>
    ''' <returns>Návratový kód (0 - ok, ina hodnota: vykonanie vypoctu sa nepodarilo)</returns>
    Public Function VymazMzdovePolozkyBezRodica(in_ZobrazProgressBar As Boolean) As Integer

        If in_ZobrazProgressBar Then
            Fw.Win.AplikaciaWin.SplashInit(DictPamMzdyVypocet.Keys.Count, "Vymazanie nepotrebných mzdových položiek", "", "", True, False)
        End If

        ' Selects this period's wage items whose employment relation has no calculation record
        ' (MzdyVypocet) for the same Rok and Mesiac. Rok and Mesiac are passed twice because the
        ' criterion has four placeholders.
        Dim lPamMzdyVypocetPolozkyNotExisPamMzVyp As New Fw.Data.XPCollectionSun(
            EditUOW,
            GetType(tPamMzdyVypocetPolozky),
            CriteriaOperator.Parse("PracovnyPomer.MzdyVypocet[Rok = ? And Mesiac = ?].Count()=0 And Rok = ? And Mesiac = ?", Rok, Mesiac, Rok, Mesiac)
            )

        EditUOW.Delete(lPamMzdyVypocetPolozkyNotExisPamMzVyp)

        ' Commits the deletion at once, together with any other pending changes in EditUOW.
        EditUOW.CommitChanges()

        ' The splash is only opened and closed here; no SplashUpdate call advances it.
        If in_ZobrazProgressBar Then
            Fw.Win.AplikaciaWin.SplashClose(False)
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Warns when an employee's hours in the year reach 300 on agreements to perform work or 520 on
    ''' seasonal work agreements. The totals combine saved earlier months with this run's in-memory
    ''' records.
    ''' </summary>
    Private Sub SkontrolujOdpracovaneHodiny(ByRef lEditUow As UnitOfWorkEcoSun, ByRef lPamKmenOid As Guid)

        Dim lPamKmen As tPamKmen

        ' Returns without a warning when no employee with the given Oid exists in the unit of
        ' work.
        lPamKmen = lEditUow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.Oid)}=?", lPamKmenOid))

        If IsNothing(lPamKmen) Then
            Return
        End If

        Dim lOdpracovaneHodinyDohoda As Decimal = 0.0
        Dim lOdpracovaneHodinyDohodaObd As Decimal = 0.0

        ' Sums OdpracovaneHodiny of this employee's saved calculation records on agreements to
        ' perform work in the same Rok and in months before Mesiac. The current month comes from
        ' memory instead.
        lOdpracovaneHodinyDohodaObd = CDec(lEditUow.Evaluate(GetType(tPamMzdyVypocet),
                                    CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Oid)}=? 
                                                 And {NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.DruhPracovnehoPomeru)}=? 
                                                 And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}<?",
                                                          lPamKmen.Oid, enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce, Rok, Mesiac)))

        'nutne kvoli opravam, ze je potrebne zamestnanca znova naratat atd a user medzitym tiez niekde mohol upravovat pracovne hodiny
        'a navyse bolo by treba aj spristupnit len v datach ostatne zmestnanca s DPP v danom pracovnom pomere?

        For Each lPracPomer As tPamPracovnyPomer In lPamKmen.PracovnePomery

            ' Adds the current calculation's hours for the employee's relations of this kind that
            ' are present in DictPamMzdyVypocet. Relations not being calculated add nothing.
            If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce Then
                If DictPamMzdyVypocet(lPamKmen.Oid).ContainsKey(lPracPomer.Oid) Then
                    lOdpracovaneHodinyDohoda += DictPamMzdyVypocet(lPamKmen.Oid)(lPracPomer.Oid).OdpracovaneHodiny
                End If
            End If
        Next

        ' The limit is inclusive: 280 saved hours plus 20 this month gives 300, which writes the
        ' warning with the total.
        If lOdpracovaneHodinyDohodaObd + lOdpracovaneHodinyDohoda >= 300 Then
            ZapisOznameniaPriVypocteZamestnanec(lPamKmen, Rok, Mesiac,
                        $"Zamestnanec má odpracovaných na dohodu o vykonaní práce v tomto roku už {lOdpracovaneHodinyDohodaObd + lOdpracovaneHodinyDohoda} hodín!", True)
        End If

        ' Both sums are reset so that hours on agreements to perform work do not carry into the
        ' seasonal total.
        lOdpracovaneHodinyDohoda = 0.0
        lOdpracovaneHodinyDohodaObd = 0.0

        lOdpracovaneHodinyDohodaObd = CDec(lEditUow.Evaluate(GetType(tPamMzdyVypocet),
                                    CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Oid)}=? 
                                                 And {NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParam.DruhPracovnehoPomeru)}=? 
                                                 And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}<?",
                                                          lPamKmen.Oid, enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca, Rok, Mesiac)))

        For Each lPracPomer As tPamPracovnyPomer In lPamKmen.PracovnePomery

            If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
                If DictPamMzdyVypocet(lPamKmen.Oid).ContainsKey(lPracPomer.Oid) Then
                    lOdpracovaneHodinyDohoda += DictPamMzdyVypocet(lPamKmen.Oid)(lPracPomer.Oid).OdpracovaneHodiny
                End If
            End If
        Next

        ' Same check for seasonal work with a limit of 520, for example 500 saved hours plus 20
        ' current ones.
        If lOdpracovaneHodinyDohodaObd + lOdpracovaneHodinyDohoda >= 520 Then
            ZapisOznameniaPriVypocteZamestnanec(lPamKmen, Rok, Mesiac,
                        $"Zamestnanec má odpracovaných na výkon sezónnej práce v tomto roku už {lOdpracovaneHodinyDohodaObd + lOdpracovaneHodinyDohoda} hodín!", True)
        End If

    End Sub

End Class
