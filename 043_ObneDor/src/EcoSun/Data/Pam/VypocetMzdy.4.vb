' Computes two parts of a payroll run for one employment relationship: the advance on the meal
' allowance, and the sick-pay compensation for the first ten calendar days of sick leave. Both
' methods read the class's Rok and Mesiac as the current payroll period. The sick-pay routine
' expects DictPamNemocVypocet to be filled beforehand with absence rows per employment. It also
' uses the employment's daily assessment base. It writes amounts and day counts as wage items into
' DictPamMzdyVypocetPolozky, keyed by the employment's Oid.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Returns the meal allowance advance stored for the employment in either the current
        ''' period or the period two months later. It returns 0 when no record exists or its advance
        ''' is not positive.
        ''' </summary>
        Private Function DajZalohuPrispevkuNaStravu(ByVal lEditUow As UnitOfWorkEcoSun, ByVal in_PracovnyPomer As tPamPracovnyPomer, ByVal in_BuduceObdobie As Boolean) As Decimal

            DajZalohuPrispevkuNaStravu = 0

            Dim lUow As UnitOfWorkEcoSun = lEditUow
            Dim lPamObdobie As Integer = Mesiac
            Dim lPamRok As Integer = Rok
            Dim PrispevokNaStravu As tPamFinPrispevokStrava

            ' Example: with Mesiac 11, adding two months gives month 1 of Rok + 1. That makes
            ' lPamRok greater than Rok, which triggers the check below.
            If in_BuduceObdobie Then
                Dim Datum = New Date(Rok, Mesiac, 1).AddMonths(2)
                lPamObdobie = Datum.Month
                lPamRok = Datum.Year
            End If

            ' A later year's records are read through a unit of work created for that year.
            ' Otherwise the caller's unit of work is used unchanged.
            If lPamRok > Rok Then
                lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.AplikaciaData, lPamRok, CType(PamCas_SprevadzanieClenaRodiny, Fw.Base.eAplikaciaTyp), "1")
            End If

            ' The record is matched on employment Oid, month and year. If nothing matches, the
            ' result is Nothing and the default 0 stands.
            PrispevokNaStravu = CType(lUow, Session).FindObject(Of tPamFinPrispevokStrava)(
                CriteriaOperator.Parse(
                    String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamFinPrispevokStrava.PracPomer), NameOf(tPamFinPrispevokStrava.Mesiac), NameOf(tPamFinPrispevokStrava.Rok)),
                    in_PracovnyPomer.Oid, lPamObdobie, lPamRok))

            If Not PrispevokNaStravu Is Nothing Then
                ' This gate tests FinPrispevokZaloha even when the electronic card amount is the
                ' one returned. So a card advance is returned only if the general advance is
                ' positive.
                If PrispevokNaStravu.FinPrispevokZaloha > 0 Then
                    If in_PracovnyPomer.Parametre.PrispevokNaStravuSposob = enumSposobStravovania.Elektronická_stravovacia_karta Then
                        DajZalohuPrispevkuNaStravu = PrispevokNaStravu.ZalohaNaGastroKartu
                    Else
                        DajZalohuPrispevkuNaStravu = PrispevokNaStravu.FinPrispevokZaloha
                    End If
                End If
            End If

        End Function

        ''' <summary>
        ''' For every absence row of the employment, fills DennyVZ and NahradaPrijmu. It sums the
        ''' month's compensation and sorts the absence days into two groups: up to day 10, and
        ''' beyond. It then emits the amount and both day counts as wage items.
        ''' </summary>
        Private Sub VypocitajNahraduPrijmu(ByVal lPracPomer As tPamPracovnyPomer,
                                           ByRef in_PamMzdyVypocet As PamMzdyVypocet,
                                           ByVal in_PamCas As Decimal()())
            Dim DruhNepritomnosti As enumDruhNepritomnosti
            Dim do3kalDni As Decimal
            Dim od4do10Kaldni As Decimal
            Dim Od11KalDni As Decimal
            Dim Do10KalDni As Decimal
            Dim NahPrijZaMesiac As Decimal
            Dim KDRadky As List(Of PamNemocVypocet)
            Dim KDRadok As PamNemocVypocet
            Dim KrateniePeniazmi As Decimal
            Dim DVZ As Decimal
            Dim i As Integer
            Dim PamMzdyVypocetPolozkaMzda As List(Of PamMzdyVypocetPolozky)
            Dim AktualnaMzdovaPolozka As tDefiniciaMzdovaPolozka
            Dim NahradaPrijmuPN As Decimal
            Dim NahradaPrijmuPNCel As Decimal

            ' When there are no absence rows at all, nothing is computed and no wage items are
            ' added.
            If Me.DictPamNemocVypocet.Count > 0 Then
                KDRadky = Me.DictPamNemocVypocet.Item(lPracPomer.Oid)
                Od11KalDni = 0
                Do10KalDni = 0
                NahPrijZaMesiac = 0
                NahradaPrijmuPN = 0
                NahradaPrijmuPNCel = 0

                ' The daily base is capped at the global maximum before any row uses it.
                DVZ = in_PamMzdyVypocet.DennyVymeriavaciZaklad
                If DVZ > PamNastaveniaGlobal.MaximalnyDVZ Then
                    DVZ = PamNastaveniaGlobal.MaximalnyDVZ
                End If

                For i = 0 To KDRadky.Count - 1
                    KDRadok = KDRadky.Item(i)
                    ' These are reset for each row, so rows handled by Case Else add zero to the
                    ' monthly amount.
                    do3kalDni = 0
                    od4do10Kaldni = 0
                    DruhNepritomnosti = KDRadok.DruhNepritomnosti

                    Select Case DruhNepritomnosti
                        Case enumDruhNepritomnosti.Nemoc_Nemoc, enumDruhNepritomnosti.Nemoc_13ObyNesch, enumDruhNepritomnosti.Nemoc_Lazne
                            ' A continuing sick leave keeps the base it started with, provided one
                            ' was stored. Otherwise it takes the capped current base.
                            If KDRadok.PokracujucaPN AndAlso KDRadok.PovodnyDVZ > 0 Then
                                KDRadok.DennyVZ = KDRadok.PovodnyDVZ
                            Else
                                KDRadok.DennyVZ = DVZ
                            End If
                            If KDRadok.Do3KalDni <> 0 Then
                                ' Example: a base of 40, a rate of 25 and 3 days give 40 / 100 *
                                ' 25 * 3 = 30.
                                do3kalDni = KDRadok.DennyVZ / 100 * PamNastaveniaGlobal.NahradaPrijmuPrve3Dni * KDRadok.Do3KalDni
                            End If
                            If KDRadok.Od4do10KalDni <> 0 Then
                                od4do10Kaldni = KDRadok.DennyVZ / 100 * PamNastaveniaGlobal.NahradaPrijmuDalsieDni * KDRadok.Od4do10KalDni
                            End If
                            NahradaPrijmuPN = do3kalDni + od4do10Kaldni
                            ' Rounds up to whole cents. For example, 12.345 truncates to 12.34,
                            ' and because a remainder of 0.005 is left, the result becomes 12.35.
                            NahradaPrijmuPNCel = Int(NahradaPrijmuPN * 100) / 100
                            If (NahradaPrijmuPN - NahradaPrijmuPNCel) > 0 Then
                                KDRadok.NahradaPrijmu = NahradaPrijmuPNCel + 0.01D
                            Else
                                KDRadok.NahradaPrijmu = NahradaPrijmuPNCel
                            End If
                            ' Compensated days count toward the up-to-day-10 total, and later days
                            ' toward the other total.
                            Do10KalDni += KDRadok.Do3KalDni + KDRadok.Od4do10KalDni
                            Od11KalDni += KDRadok.Od11KalDni

                        Case enumDruhNepritomnosti.Nemoc_Kratenie_NP
                            ' The reduction percentage defaults to 50 and is replaced by the
                            ' global setting when that setting is non-zero.
                            KrateniePeniazmi = 50
                            If PamNastaveniaGlobal.KratenieNemocAlkohol <> 0 Then
                                KrateniePeniazmi = PamNastaveniaGlobal.KratenieNemocAlkohol
                            End If
                            ' This turns the percentage into the share that is still paid. For
                            ' example, a reduction of 30 gives a factor of 0.7, which scales the
                            ' same formula used above.
                            KrateniePeniazmi = (100 - KrateniePeniazmi) / 100
                            If KDRadok.PokracujucaPN AndAlso KDRadok.PovodnyDVZ > 0 Then
                                KDRadok.DennyVZ = KDRadok.PovodnyDVZ
                            Else
                                KDRadok.DennyVZ = DVZ
                            End If
                            If KDRadok.Do3KalDni <> 0 Then
                                do3kalDni = KDRadok.DennyVZ * KrateniePeniazmi / 100 * PamNastaveniaGlobal.NahradaPrijmuPrve3Dni * KDRadok.Do3KalDni
                            End If
                            If KDRadok.Od4do10KalDni <> 0 Then
                                od4do10Kaldni = KDRadok.DennyVZ * KrateniePeniazmi / 100 * PamNastaveniaGlobal.NahradaPrijmuDalsieDni * KDRadok.Od4do10KalDni
                            End If
                            NahradaPrijmuPN = do3kalDni + od4do10Kaldni
                            NahradaPrijmuPNCel = Int(NahradaPrijmuPN * 100) / 100
                            If (NahradaPrijmuPN - NahradaPrijmuPNCel) > 0 Then
                                KDRadok.NahradaPrijmu = NahradaPrijmuPNCel + 0.01D
                            Else
                                KDRadok.NahradaPrijmu = NahradaPrijmuPNCel
                            End If
                            Do10KalDni += KDRadok.Do3KalDni + KDRadok.Od4do10KalDni
                            Od11KalDni += KDRadok.Od11KalDni

                        Case Else
                            ' Any other absence kind earns no compensation here. All of its days
                            ' go into the beyond-day-10 count.
                            Od11KalDni += KDRadok.Do3KalDni + KDRadok.Od4do10KalDni + KDRadok.Od11KalDni
                    End Select

                    ' The modified row is stored back into the list, so its DennyVZ and
                    ' NahradaPrijmu persist even if the row type is a value type.
                    KDRadky.Item(i) = KDRadok

                    ' This repeats the cent rounding on the row's amount before adding it to the
                    ' monthly total. For Case Else rows the amount is 0.
                    NahradaPrijmuPN = do3kalDni + od4do10Kaldni
                    NahradaPrijmuPNCel = Int(NahradaPrijmuPN * 100) / 100
                    If (NahradaPrijmuPN - NahradaPrijmuPNCel) > 0 Then
                        NahradaPrijmuPN = NahradaPrijmuPNCel + 0.01D
                    Else
                        NahradaPrijmuPN = NahradaPrijmuPNCel
                    End If
                    NahPrijZaMesiac += NahradaPrijmuPN
                Next

                ' Adds the sum of Hodnota1 from this employment's deviations with code 1136 in the
                ' current month. When no deviation matches, the sum is null, and CDec turns it
                ' into 0.
                NahPrijZaMesiac += CDec(CType(EditUOW, Session).Evaluate(GetType(tPamOdchylky),
                   CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamOdchylky.Hodnota1))),
                   CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", NameOf(tPamOdchylky.PracPomer), NameOf(tPamOdchylky.Oid), NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Odchylka), "Kod"),
                       lPracPomer.Oid, Mesiac, "1136")))

                ' Wage items are created only when at least one total is non-zero. The
                ' employment's item list is created first if it is missing.
                If Do10KalDni + Od11KalDni + NahPrijZaMesiac <> 0 Then

                    If Not Me.DictPamMzdyVypocetPolozky.ContainsKey(lPracPomer.Oid) Then
                        Me.DictPamMzdyVypocetPolozky.Add(lPracPomer.Oid, New List(Of PamMzdyVypocetPolozky))
                    End If

                    PamMzdyVypocetPolozkaMzda = Me.DictPamMzdyVypocetPolozky.Item(lPracPomer.Oid)

                    If NahPrijZaMesiac <> 0 Then
                        ' Item M1_136 carries the compensation amount. M1_138 and M138 below carry
                        ' the day counts up to day 10 and beyond it.
                        AktualnaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M1_136", Nothing, 0, 0)
                        TestVytvorenieMzdovejPolozky(PamMzdyVypocetPolozkaMzda, AktualnaMzdovaPolozka, NahPrijZaMesiac, 0)
                    End If

                    If Do10KalDni <> 0 Then
                        AktualnaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M1_138", Nothing, 0, 0)
                        TestVytvorenieMzdovejPolozky(PamMzdyVypocetPolozkaMzda, AktualnaMzdovaPolozka, Do10KalDni, 0)
                    End If

                    If Od11KalDni <> 0 Then
                        AktualnaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M138", Nothing, 0, 0)
                        TestVytvorenieMzdovejPolozky(PamMzdyVypocetPolozkaMzda, AktualnaMzdovaPolozka, Od11KalDni, 0)
                    End If

                    Me.DictPamMzdyVypocetPolozky.Item(lPracPomer.Oid) = PamMzdyVypocetPolozkaMzda
                End If

            End If

        End Sub

    End Class

End Namespace
