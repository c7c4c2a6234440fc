' Part of the payroll calculation class. It works on the in-memory per-employee results in
' DictPamMzdyVypocet and the per-contract item lists in DictPamMzdyVypocetPolozky for the current
' Rok and Mesiac. VypocitajOdbory works out one employee's monthly trade-union contribution from
' those results and adds it as item M130 to the contract's item list. VymazMzdovePolozkyBezRodica
' deletes stored items of the period whose contract has no calculation row and commits EditUOW.
' SkontrolujOdpracovaneHodiny adds hours stored for earlier months to this month's in-memory hours
' and records a notice when a yearly agreement-work limit is reached.
Imports Microsoft.VisualBasic
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Bl
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Bl
Imports ObneDor.EcoSun.Bl.Pam

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Expects DictPamMzdyVypocet to hold the employee's entry, keyed by contract Oid, and
        ''' DictPamMzdyVypocetPolozky to hold each contract's item list, since both are read by
        ''' direct lookup.
        ''' </summary>
        Public Function VypocitajOdbory(ByVal in_ZamestnanecOid As Guid) As Integer
            If IsNothing(in_ZamestnanecOid) Then Return -2
            For Each loPamMzdyVypocet In DictPamMzdyVypocet(in_ZamestnanecOid)
                ' Each dictionary key is a contract Oid, so the contract is loaded from EditUOW to
                ' reach its employee, parameters and union.
                Dim lPracovnyPomer As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", loPamMzdyVypocet.Key)), tPamPracovnyPomer)
                ' If the employee has no union assigned, the whole method returns 0 here and the
                ' remaining contracts are not processed.
                If IsNothing(lPracovnyPomer.Zamestnanec.PamKmenParametre.OdborovyZvaz) Then Return 0

                Dim ldOdbory As Decimal = 0.0
                Dim ldZakladOdboryNahradaPrijmu As Decimal = 0.0

                If Not IsNothing(lPracovnyPomer) Then
                    If lPracovnyPomer.Parametre.PrispevokOdbody Then
                        Dim lstMzdoveVypocetnePolozky As Generic.List(Of VypocetMzdy.PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracovnyPomer.Oid)
                        Dim MzdyVypocet As VypocetMzdy.PamMzdyVypocet = DictPamMzdyVypocet(lPracovnyPomer.Zamestnanec.Oid)(lPracovnyPomer.Oid)
                        ' The base is the sum of this month's amounts whose payroll item
                        ' definition is flagged ZakladOdbory.
                        ldZakladOdboryNahradaPrijmu = lstMzdoveVypocetnePolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.ZakladOdbory).Sum(Function(c) c.Ciastka)
                        If PamNastaveniaGlobal.NahradaPrijmuOdbory Then
                            ' When the global setting NahradaPrijmuOdbory is on, this month's
                            ' items with code M1_136 also enter the base.
                            ldZakladOdboryNahradaPrijmu += lstMzdoveVypocetnePolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M1_136").Sum(Function(c) c.Ciastka)
                        End If
                        ' Deductions start with the tax, its correction for earlier periods, and
                        ' the employee's insurance contributions, top-ups and refunds taken from
                        ' the contract's calculation row.
                        ldOdbory = MzdyVypocet.Dan +
                                    MzdyVypocet.DanOpravaMinObdobia +
                                    MzdyVypocet.IpOdvodZamestnanec +
                                    MzdyVypocet.NpOdvodZamestnanec +
                                    MzdyVypocet.PvnOdvodZamestnanec +
                                    MzdyVypocet.SpOdvodZamestnanec +
                                    MzdyVypocet.OspOdvodZamestnanec +
                                    MzdyVypocet.ZdravotnePoistenieZamestnanec +
                                    MzdyVypocet.DopocetDoMinPreZPZnec +
                                    MzdyVypocet.VratenePoistneZPredchRokovZamestnanec
                        ' This month's M964 amounts are added to the deductions.
                        ldOdbory += lstMzdoveVypocetnePolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M964").Sum(Function(c) c.Ciastka)
                        If Not PamNastaveniaGlobal.ZapocPohotSluz Then
                            ' Unless ZapocPohotSluz is set, this month's items whose code occurs
                            ' within the text "M182,M3182,M2_182" are also deducted.
                            ldOdbory += lstMzdoveVypocetnePolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And "M182,M3182,M2_182".Contains(x.MzdovaPolozka.Kod)).Sum(Function(c) c.Ciastka)
                        End If

                        ' The contribution is the union's percentage of base minus deductions,
                        ' rounded to cents with halves away from zero. For example, base 1500,
                        ' deductions 400 and 1 percent give 11.00, while 1001 at 0.5 percent gives
                        ' 5.005, which rounds to 5.01.
                        Dim ld As Decimal = Math.Round((((ldZakladOdboryNahradaPrijmu - ldOdbory) * lPracovnyPomer.Zamestnanec.PamKmenParametre.OdborovyZvaz.PercentoPrispevku) / 100), 2, MidpointRounding.AwayFromZero)

                        ' A zero or negative result creates no item.
                        If (ld > 0.0) Then
                            Dim lstMzdoveVypocetnePolozkyPom = DictPamMzdyVypocetPolozky(lPracovnyPomer.Oid)
                            ' If no current definition of item M130 is returned, no item is
                            ' written.
                            Dim lMzdovaPolozkaPom As tDefiniciaMzdovaPolozka = _
                                    VytvorAktualnuDefiniciuMzdovejPolozky("M130", Nothing, 0, 0)
                            Dim ldOdpracovaneHodinyPom As Decimal = 0.0
                            If Not lMzdovaPolozkaPom Is Nothing Then
                                ' The contribution is passed with zero worked hours, and the list
                                ' is stored back under the contract Oid.
                                TestVytvorenieMzdovejPolozky(lstMzdoveVypocetnePolozkyPom, lMzdovaPolozkaPom, ld, ldOdpracovaneHodinyPom)
                                DictPamMzdyVypocetPolozky(lPracovnyPomer.Oid) = lstMzdoveVypocetnePolozkyPom
                            End If
                        End If
                    End If
                End If
            Next
            Return 0
        End Function

        Public Function VymazMzdovePolozkyBezRodica(ByVal in_ZobrazProgressBar As Boolean) As Integer
            ' The progress window is sized by the number of employees in the in-memory
            ' calculation.
            If in_ZobrazProgressBar Then AplikaciaWin.SplashInit(DictPamMzdyVypocet.Keys.Count, "Vymazanie nepotrebných mzdových položiek", String.Empty, String.Empty, True, False)
            ' Selects stored items of the current Rok and Mesiac whose employment contract has no
            ' calculation row for that same period.
            Dim loMzdove_polozky = New XPCollectionSun(EditUOW, GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("PracovnyPomer.MzdyVypocet[Rok = ? And Mesiac = ?].Count()=0 And Rok = ? And Mesiac = ?", Rok, Mesiac, Rok, Mesiac))
            EditUOW.Delete(loMzdove_polozky)
            ' Committing EditUOW here also persists any other changes pending in that unit of
            ' work.
            EditUOW.CommitChanges()
            If in_ZobrazProgressBar Then AplikaciaWin.SplashClose(False)
            ' Always returns 0.
            Return 0
        End Function

        ''' <summary>
        ''' Odpracované hodiny v cudzom opr. pomere
        ''' </summary>
        Private Sub SkontrolujOdpracovaneHodiny(ByRef lEditUow As UnitOfWorkEcoSun, ByRef lPamKmenOid As Guid)
            ' The employee record is looked up by Oid in the given unit of work; if it is missing,
            ' no check is made.
            Dim lPamKmen As tPamKmen = lEditUow.FindObject(Of tPamKmen)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), lPamKmenOid))
            If (lPamKmen Is Nothing) Then Exit Sub

            'Odpracované hodiny na dohody o vykonaní práce
            Dim lDHUN_OpodstDruhPraca As Decimal = 0
            Dim lDHUN_Hodiny As Decimal = 0

            ' Sums hours already stored for this employee's work-performance agreements in earlier
            ' months of the same year. The current month is excluded because its values are still
            ' in memory.
            lDHUN_Hodiny = CDec(lEditUow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny")),
                                                             CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? 
                                                 And {3}.{4}.{5}=? 
                                                 And {6}=? And {7}<?",
                                                                             "PracPomer",
                                                                             "Zamestnanec",
                                                                             "Oid",
                                                                             "PracPomer",
                                                                             "Parametre",
                                                                             "DruhPracovnehoPomeru",
                                                                             "Rok",
                                                                             "Mesiac"), lPamKmen.Oid, enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce, Rok, Mesiac)))

            ' Adds this month's in-memory hours of the employee's work-performance agreements. The
            ' employee must have an entry in DictPamMzdyVypocet.
            For Each lPracovnyPomer As tPamPracovnyPomer In lPamKmen.PracovnePomery
                If lPracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce Then
                    If DictPamMzdyVypocet(lPamKmen.Oid).ContainsKey(lPracovnyPomer.Oid) Then
                        lDHUN_OpodstDruhPraca += DictPamMzdyVypocet(lPamKmen.Oid)(lPracovnyPomer.Oid).OdpracovaneHodiny
                    End If
                End If
            Next

            ' Reaching 300 hours in the year writes a notice; for example, 280 stored hours plus
            ' 25 this month gives 305 and triggers it.
            If lDHUN_Hodiny + lDHUN_OpodstDruhPraca >= 300 Then
                ZapisOznameniaPriVypocteZamestnanec(lPamKmen, Rok, Mesiac, String.Format("Zamestnanec má odpracovaných na dohodu o vykonaní práce v tomto roku už {0} hodín!", lDHUN_Hodiny + lDHUN_OpodstDruhPraca), True)
            End If

            'Odpracované hodiny na dohody o sezónnej práci
            lDHUN_OpodstDruhPraca = 0
            lDHUN_Hodiny = 0
            ' The same earlier-months sum is taken for seasonal-work agreements.
            lDHUN_Hodiny = CDec(lEditUow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny")),
                                                             CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? 
                                                 And {3}.{4}.{5}=? 
                                                 And {6}=? And {7}<?",
                                                                             "PracPomer",
                                                                             "Zamestnanec",
                                                                             "Oid",
                                                                             "PracPomer",
                                                                             "Parametre",
                                                                             "DruhPracovnehoPomeru",
                                                                             "Rok",
                                                                             "Mesiac"), lPamKmen.Oid, enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca, Rok, Mesiac)))

            For Each lPracovnyPomer As tPamPracovnyPomer In lPamKmen.PracovnePomery
                If lPracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
                    If DictPamMzdyVypocet(lPamKmen.Oid).ContainsKey(lPracovnyPomer.Oid) Then
                        lDHUN_OpodstDruhPraca += DictPamMzdyVypocet(lPamKmen.Oid)(lPracovnyPomer.Oid).OdpracovaneHodiny
                    End If
                End If
            Next

            ' The seasonal-work threshold is 520 hours; for example, 500 stored hours plus 20 this
            ' month equals 520 and triggers the notice.
            If lDHUN_Hodiny + lDHUN_OpodstDruhPraca >= 520 Then
                ZapisOznameniaPriVypocteZamestnanec(lPamKmen, Rok, Mesiac, String.Format("Zamestnanec má odpracovaných na výkon sezónnej práce v tomto roku už {0} hodín!", lDHUN_Hodiny + lDHUN_OpodstDruhPraca), True)
            End If
        End Sub


    End Class

End Namespace
