' Computes pay amounts for one employment relationship: base components derived from an item's
' amount and the worked hours or days, and compensation amounts derived from hours and an average
' rate. The two base functions choose a formula by calculation mode. They read and overwrite the
' class fields lPlanovanyPracFondZaMesiac and lPlanovanyPracFondZaMesiacObdobie, and they add to
' ZakladnaMzda. The compensation routine computes an amount by item code, records it through
' TestVytvorenieMzdovejPolozky and may adjust HrubaMzda. Priemer, Rok, Mesiac,
' PlanovanyFondHodiny, PlanovanyFondDni and the DictPamMzdyVypocet/DictPamCas entries for the
' relationship must already be populated before any of these are called.
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Key into the inner DictPamCas collection whose Sum is subtracted from the entry at key 0
    ''' when worked hours are rebuilt for a recalculated period.
    ''' </summary>
    Private Const PamCas_NepritomnySpolu As Integer = 50

    ''' <summary>
    ''' Base amount for an agreement-type item. The mode-specific result is never left at zero,
    ''' because zero falls back to the full Ciastka with a notice. It is also capped at Ciastka, so
    ''' a computed 350 against a Ciastka of 300 returns 300. ZakladnaMzda is increased as a side
    ''' effect in every handled mode.
    ''' </summary>
    Private Function VratZakladnuVypocitanuPolozkuDohoda(in_VypocitaneMzdovePolozky As PamMzdyVypocetPolozky, in_PracPomer As tPamPracovnyPomer, in_MzdovaPolozka As tPamMzdove, in_OdpracovaneHodiny As Decimal, in_PocetNadcasovychHodin As Decimal, in_OdpracovaneDni As Decimal, Optional lZaokruhlitHore As Boolean = False, Optional lZistiPracovnyPlan As Boolean = True, Optional lBezSviatkov As Boolean = False) As Decimal

        VratZakladnuVypocitanuPolozkuDohoda = 0

        Dim OdpracovaneDni As Decimal

        ' When lZistiPracovnyPlan is False, or the mode is not one of these three, the month fund
        ' keeps whatever value the previous call left in the field.
        If lZistiPracovnyPlan = True Then
            Select Case in_MzdovaPolozka.MzdovaPolozka.SposobVypoctuVstupneMzdove
                Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka, enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy

                    lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, True, True)

            End Select
        End If

        OdpracovaneDni = in_OdpracovaneDni

        ' For a recalculated item, the period fund and the day count come from the same helper
        ' over PlatiOD..PlatiDO, called with the fifth argument True for the fund and False for
        ' the days. Otherwise the period fund equals the month fund, so the ratio used below is 1.
        If in_VypocitaneMzdovePolozky.ZMPrepocitavat = True Then
            lPlanovanyPracFondZaMesiacObdobie = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, True, True)
            OdpracovaneDni = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, False, True)
        Else
            lPlanovanyPracFondZaMesiacObdobie = lPlanovanyPracFondZaMesiac
        End If

        Select Case in_MzdovaPolozka.MzdovaPolozka.SposobVypoctuVstupneMzdove
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka

                ZakladnaMzda += in_MzdovaPolozka.Ciastka
                VratZakladnuVypocitanuPolozkuDohoda = in_MzdovaPolozka.Ciastka

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka

                ' Hourly rate times hours, scaled by period fund / month fund. Example: Ciastka
                ' 1000, month fund 160, 80 hours, ratio 1 gives 500.00. The round-up variant adds
                ' 0.004999 before rounding, so 12.341 becomes 12.35 while an exact 12.34 stays
                ' 12.34.
                If PlanovanyFondHodiny <> 0 Then
                    If lZaokruhlitHore = True Then
                        VratZakladnuVypocitanuPolozkuDohoda = CDec(Math.Round(((in_MzdovaPolozka.Ciastka / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac))) * in_OdpracovaneHodiny * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac)) + 0.004999, 2, MidpointRounding.AwayFromZero))
                    Else
                        VratZakladnuVypocitanuPolozkuDohoda = Math.Round(((in_MzdovaPolozka.Ciastka / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac))) * in_OdpracovaneHodiny * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac)), 2, MidpointRounding.AwayFromZero)
                    End If
                End If

                ZakladnaMzda += in_MzdovaPolozka.Ciastka

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni

                ' Daily amount times the day count, which for a recalculated item was replaced
                ' above by the count for the item's own validity period.
                If lZaokruhlitHore = True Then
                    VratZakladnuVypocitanuPolozkuDohoda = CDec(Math.Round((in_MzdovaPolozka.Ciastka * OdpracovaneDni) + 0.004999, 2, MidpointRounding.AwayFromZero))
                Else
                    VratZakladnuVypocitanuPolozkuDohoda = Math.Round((in_MzdovaPolozka.Ciastka * OdpracovaneDni), 2, MidpointRounding.AwayFromZero)
                End If
                ZakladnaMzda += in_MzdovaPolozka.Ciastka * PlanovanyFondDni
        End Select

        ' A zero result, including the Mesačná_čiastka case when PlanovanyFondHodiny is 0, is
        ' reported and replaced by the unprorated amount.
        If VratZakladnuVypocitanuPolozkuDohoda = 0 Then
            ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Odmena pre dohodu nebola prepočítaná!", True, "")
            VratZakladnuVypocitanuPolozkuDohoda = in_MzdovaPolozka.Ciastka
        End If

        If VratZakladnuVypocitanuPolozkuDohoda > in_MzdovaPolozka.Ciastka Then
            VratZakladnuVypocitanuPolozkuDohoda = in_MzdovaPolozka.Ciastka
        End If
    End Function

    ''' <summary>
    ''' General base amount for a component whose mode, amount and relationship type are passed in
    ''' separately. Unlike the agreement variant, it may return 0 and applies no cap. lBezSviatkov
    ''' is passed to the month-fund lookup as the last argument.
    ''' </summary>
    Private Function VratZakladnuVypocitanuPolozku(in_VypocitaneMzdovePolozky As PamMzdyVypocetPolozky, lPracPomer As tPamPracovnyPomer, lSposobVypoctu As enumSposobVypoctuZakladnejMzdovejZlozky, lCiastka As Decimal, lOdpracovaneHodiny As Decimal, lPocetNadcasovychHodin As Decimal, lOdpracovaneDni As Decimal, lDruhPracPomeru As enumDruhPracovnehoPomeru, Optional lZaokruhlitHore As Boolean = False, Optional lZistiPracovnyPlan As Boolean = True, Optional lBezSviatkov As Boolean = False) As Decimal

        VratZakladnuVypocitanuPolozku = 0

        Dim HrubaMzdaOdpracovaneHodiny As Decimal
        Dim OdpracovaneDni As Decimal

        ' Mesačná_čiastka always refreshes the month fund, even when lZistiPracovnyPlan is False,
        ' because its formula divides by that field.
        If lZistiPracovnyPlan = True OrElse lSposobVypoctu = enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka Then
            Select Case lSposobVypoctu
                Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka, enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy

                    lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, True, lBezSviatkov)

            End Select
        End If

        ' Fallback: if the fund lookup produced 0, or the stale field was 0, it is requested again
        ' with the fifth argument False so later divisions have a nonzero divisor where possible.
        If lPlanovanyPracFondZaMesiac = 0 Then
            lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, False, lBezSviatkov)
        End If

        OdpracovaneDni = lOdpracovaneDni
        HrubaMzdaOdpracovaneHodiny = lOdpracovaneHodiny

        ' For a recalculated item, worked hours are not taken from the parameter. They are rebuilt
        ' from DictPamCas for this relationship: the total at key 0 minus the total at
        ' PamCas_NepritomnySpolu. The day count is again taken for PlatiOD..PlatiDO.
        If in_VypocitaneMzdovePolozky.ZMPrepocitavat = True Then
            lPlanovanyPracFondZaMesiacObdobie = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, True, True)
            OdpracovaneDni = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, False, True)
            HrubaMzdaOdpracovaneHodiny = DictPamCas(lPracPomer.Oid)(0).Sum
            HrubaMzdaOdpracovaneHodiny = HrubaMzdaOdpracovaneHodiny - DictPamCas(lPracPomer.Oid)(PamCas_NepritomnySpolu).Sum
        Else
            lPlanovanyPracFondZaMesiacObdobie = lPlanovanyPracFondZaMesiac
        End If

        Select Case lSposobVypoctu
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka

                ZakladnaMzda += lCiastka
                ' ZakladnaMzda grows by the amount in every case, but the amount is returned only
                ' when some hours were worked; otherwise the result stays 0.
                If lOdpracovaneHodiny <> 0 Then VratZakladnuVypocitanuPolozku = lCiastka

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka

                ' Both divisors are checked, so the IIf fallback to PlanovanyFondHodiny is never
                ' reached here. Overtime hours count toward the prorated amount. Example: 1000 /
                ' 160 × (72 + 8) = 500.00, then × period fund / month fund.
                If PlanovanyFondHodiny <> 0 AndAlso lPlanovanyPracFondZaMesiac <> 0 Then
                    If lZaokruhlitHore = True Then
                        ' Here the round-up offset is added before the period ratio is applied,
                        ' not after it as in the agreement variant.
                        VratZakladnuVypocitanuPolozku = CDec(Math.Round(((lCiastka / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac)) * (lOdpracovaneHodiny + lPocetNadcasovychHodin)) + 0.004999) * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac), 2, MidpointRounding.AwayFromZero))
                    Else
                        VratZakladnuVypocitanuPolozku = Math.Round(((lCiastka / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac)) * (lOdpracovaneHodiny + lPocetNadcasovychHodin)) * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac)), 2, MidpointRounding.AwayFromZero)
                    End If
                End If

                ZakladnaMzda += lCiastka

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni

                If lZaokruhlitHore = True Then
                    VratZakladnuVypocitanuPolozku = CDec(Math.Round((lCiastka * OdpracovaneDni) + 0.004999, 2, MidpointRounding.AwayFromZero))
                Else
                    VratZakladnuVypocitanuPolozku = Math.Round((lCiastka * OdpracovaneDni), 2, MidpointRounding.AwayFromZero)
                End If
                ZakladnaMzda += lCiastka * PlanovanyFondDni

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny

                ' Monthly-paid relationships use the rebuilt or passed hours without overtime and
                ' require a nonzero PlanovanyFondHodiny. All other relationship types add overtime
                ' hours and have no such guard.
                If lDruhPracPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                    If PlanovanyFondHodiny <> 0 Then
                        If lZaokruhlitHore = True Then
                            VratZakladnuVypocitanuPolozku = CDec(Math.Round((lCiastka * HrubaMzdaOdpracovaneHodiny) + 0.004999, 2, MidpointRounding.AwayFromZero))
                        Else
                            VratZakladnuVypocitanuPolozku = Math.Round((lCiastka * HrubaMzdaOdpracovaneHodiny), 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                Else
                    If lZaokruhlitHore = True Then
                        VratZakladnuVypocitanuPolozku = CDec(Math.Round((lCiastka * (HrubaMzdaOdpracovaneHodiny + lPocetNadcasovychHodin)) + 0.004999, 2, MidpointRounding.AwayFromZero))
                    Else
                        VratZakladnuVypocitanuPolozku = Math.Round((lCiastka * (HrubaMzdaOdpracovaneHodiny + lPocetNadcasovychHodin)), 2, MidpointRounding.AwayFromZero)
                    End If
                End If

                ZakladnaMzda += VratZakladnuVypocitanuPolozku * PlanovanyFondHodiny

            Case enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy

                ' Two-step computation: first a base prorated from lCiastka by hours over the
                ' month fund, or lCiastka × hours when not monthly-paid. Then that base is taken
                ' as a percentage of lCiastka. Example: lCiastka 10, 80 of 160 hours gives a base
                ' of 5.00, and the result is 5 / 100 × 10 = 0.50.
                Dim PercentoZMesacnejMzdy As Decimal = 0

                If lDruhPracPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                    If PlanovanyFondHodiny <> 0 Then
                        If lZaokruhlitHore = True Then
                            PercentoZMesacnejMzdy = CDec(Math.Round((lCiastka * (lOdpracovaneHodiny / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac)))) + 0.004999, 2, MidpointRounding.AwayFromZero))
                        Else
                            PercentoZMesacnejMzdy = Math.Round((lCiastka * (lOdpracovaneHodiny / CDec(IIf(lPlanovanyPracFondZaMesiac = 0, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac)))), 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                Else
                    If lZaokruhlitHore = True Then
                        PercentoZMesacnejMzdy = CDec(Math.Round((lCiastka * lOdpracovaneHodiny) + 0.004999, 2, MidpointRounding.AwayFromZero))
                    Else
                        PercentoZMesacnejMzdy = Math.Round((lCiastka * lOdpracovaneHodiny), 2, MidpointRounding.AwayFromZero)
                    End If
                End If

                If lZaokruhlitHore = True Then
                    VratZakladnuVypocitanuPolozku = CDec(Math.Round((PercentoZMesacnejMzdy / 100 * lCiastka) + 0.004999, 2, MidpointRounding.AwayFromZero))
                Else
                    VratZakladnuVypocitanuPolozku = Math.Round((PercentoZMesacnejMzdy / 100 * lCiastka), 2, MidpointRounding.AwayFromZero)
                End If

        End Select

    End Function

    ''' <summary>
    ''' Returns the Ciastka of the first item whose definition Kod matches. Returns 0 when none
    ''' matches, and later matches are ignored.
    ''' </summary>
    Private Function VratVypocitanuMzdovuPolozku(lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), lDefMzdPolozkaKod As String) As Decimal

        VratVypocitanuMzdovuPolozku = 0

        Dim Polozky As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(p As PamMzdyVypocetPolozky) p.MzdovaPolozka.Kod = lDefMzdPolozkaKod)
        Dim Polozka As PamMzdyVypocetPolozky = Nothing

        If Polozky.Count > 0 Then
            Polozka = Polozky.Item(0)
            VratVypocitanuMzdovuPolozku = Polozka.Ciastka
        End If
    End Function

    ''' <summary>
    ''' Computes a compensation amount for lPocetHodin under the item code, records it as an item,
    ''' and adds it to HrubaMzda when the definition is flagged as gross. It then records the hours
    ''' under the linked time item if the definition has one. in_PracPomer must be supplied for
    ''' M4930, and for M4170 from 2021, because their branches read its Parametre.
    ''' </summary>
    Private Sub SpracujOstatneOdchylky_nahrady(ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), lPocetHodin As Decimal, lKodMzdovej As String, Optional lPocitatNahradu As Boolean = True, Optional lPercento As Decimal = 0,
         Optional in_PracPomer As tPamPracovnyPomer = Nothing)

        Dim MzdovaPolozka As tDefiniciaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky(lKodMzdovej, Nothing, 0, 0)
        Dim Nahrada As Decimal = 0

        ' With lPocitatNahradu False the amount is 0, but the item and its time item are still
        ' recorded below.
        If lPocitatNahradu = True Then

            Select Case lKodMzdovej
                Case "M4850"

                    Nahrada = Math.Round(lPocetHodin * Priemer, 2, MidpointRounding.AwayFromZero)

                Case "M4852"

                    ' For this code the hour count itself is recorded as the amount.
                    Nahrada = lPocetHodin

                Case "M4930"

                    ' The condition holds for monthly-paid, hourly-paid or Jednicovo_odmeňovaný
                    ' relationships. For any other type Nahrada stays 0.
                    If Not (in_PracPomer.Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Mesačne_odmeňovaný AndAlso
                        in_PracPomer.Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný) OrElse
                        in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
                        Nahrada = Math.Round(lPocetHodin * Priemer, 2, MidpointRounding.AwayFromZero)

                        ' When M129 items exist for the current Mesiac, a negative item with
                        ' M129's definition and the full compensation amount is recorded, and the
                        ' same amount is removed from lMzdyVypocet.HrubaMzda before the
                        ' compensation itself is added below.
                        Dim ZM As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = "M129" And x.Mesiac = Mesiac)

                        If ZM.Count > 0 Then
                            Dim HrubaMzdaGar As Decimal = CDec(ZM.Sum(Function(x) x.Ciastka))
                            TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, ZM(0).MzdovaPolozka, Nahrada * -1, 0)
                            lMzdyVypocet.HrubaMzda -= Nahrada
                        End If
                    End If

                Case "M170"

                    ' The percentage comes from the caller when nonzero, otherwise from the global
                    ' NariadeneVolno setting, otherwise 60 %. Example: 8 h × Priemer 10 × 0.6
                    ' gives 48.00.
                    If lPercento = 0 Then
                        If PamNastaveniaGlobal.NariadeneVolno = 0 Then
                            Nahrada = CDec(Math.Round((lPocetHodin * Priemer * 0.6) + 0.004999, 2, MidpointRounding.AwayFromZero))
                        Else
                            Nahrada = CDec(Math.Round(((lPocetHodin * Priemer / 100) * PamNastaveniaGlobal.NariadeneVolno) + 0.004999, 2, MidpointRounding.AwayFromZero))
                        End If
                    Else
                        Nahrada = CDec(Math.Round(((lPocetHodin * Priemer / 100) * lPercento) + 0.004999, 2, MidpointRounding.AwayFromZero))
                    End If

                Case "M4170"

                    ' Before 2021 the 80 % rate, rounded to four places, is compared with the
                    ' global minimum hourly rate. Example: PriemerNaPrekazky80Perc 5 gives 4.0000;
                    ' against a minimum of 4.50, 8 h pays 36.00.
                    Select Case Rok
                        Case Is < 2021
                            Dim TarifaPercento As Decimal = Math.Round(PriemerNaPrekazky80Perc * 0.8D, 4, MidpointRounding.AwayFromZero)

                            If TarifaPercento < PamNastaveniaGlobal.MinHodinovaTarifa Then
                                Nahrada = CDec(Math.Round((lPocetHodin * PamNastaveniaGlobal.MinHodinovaTarifa) + 0.004999, 2, MidpointRounding.AwayFromZero))
                            Else
                                Nahrada = CDec(Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc / 100) * 80) + 0.004999, 2, MidpointRounding.AwayFromZero))
                            End If
                        Case Else
                            Dim TarifaPercento As Decimal = Math.Round(PriemerNaPrekazky80Perc * 0.8D, 4, MidpointRounding.AwayFromZero)

                            ' From 2021, when the hours equal the whole planned fund of a
                            ' monthly-paid relationship, the result is the minimum wage. It is
                            ' scaled by UvazokHodin / UvazokHodinZP when the 80 % rate is below
                            ' the minimum hourly rate. Otherwise it is the 80 % amount, floored at
                            ' the minimum wage only when that ratio is exactly 1.
                            If lPocetHodin = PlanovanyFondHodiny AndAlso in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                                If TarifaPercento < PamNastaveniaGlobal.MinHodinovaTarifa Then
                                    Nahrada = PamNastaveniaGlobal.MinimalnaMzda
                                    Nahrada = Math.Round(Nahrada * (in_PracPomer.Parametre.UvazokHodin / in_PracPomer.Parametre.UvazokHodinZP),
                                                         2, MidpointRounding.AwayFromZero)
                                Else
                                    Nahrada = CDec(Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc / 100) * 80) + 0.004999, 2, MidpointRounding.AwayFromZero))

                                    If Nahrada < PamNastaveniaGlobal.MinimalnaMzda AndAlso (in_PracPomer.Parametre.UvazokHodin / in_PracPomer.Parametre.UvazokHodinZP) = 1 Then
                                        Nahrada = PamNastaveniaGlobal.MinimalnaMzda
                                    End If
                                End If
                            Else
                                ' Partial-fund case: the floor is the rate returned by
                                ' MinimalnaHodinovaSadzbaStupenRezim for this relationship, and
                                ' the higher of the two rates is paid for the hours.
                                Dim TarifaPercento2 As Decimal = 0

                                If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                                    TarifaPercento2 = MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, PamNastaveniaGlobal, 1, 0)
                                Else
                                    TarifaPercento2 = MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, PamNastaveniaGlobal, 1, 0)
                                End If

                                If TarifaPercento < TarifaPercento2 Then
                                    Nahrada = CDec(Math.Round((lPocetHodin * TarifaPercento2) + 0.004999, 2, MidpointRounding.AwayFromZero))
                                Else
                                    Nahrada = CDec(Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc / 100) * 80) + 0.004999, 2, MidpointRounding.AwayFromZero))
                                End If
                            End If
                    End Select

                Case "M5170"

                    ' Full average rate, rounded up to the cent.
                    Nahrada = CDec(Math.Round((lPocetHodin * Priemer) + 0.004999, 2, MidpointRounding.AwayFromZero))

                Case "M4174"

                    Dim PercHodinovaMzda As Decimal = 0.8D
                    Nahrada = CDec(Math.Round(((lPocetHodin * Priemer) * PercHodinovaMzda) + 0.004999, 2, MidpointRounding.AwayFromZero))

                Case "M4175"

                    ' The global PercentoKurzArbeit setting is stored as a percentage, so 60
                    ' becomes 0.6 here.
                    Dim ProcentoKurzarbeit As Decimal = CDec(PamNastaveniaGlobal.PercentoKurzArbeit / 100)
                    Nahrada = CDec(Math.Round(((lPocetHodin * Priemer) * ProcentoKurzarbeit) + 0.004999, 2, MidpointRounding.AwayFromZero))

                Case "M2_170"

                    ' Same percentage precedence as M170, using PoveternostneVplyvy, but without
                    ' the round-up offset.
                    If lPercento = 0 Then
                        If PamNastaveniaGlobal.PoveternostneVplyvy = 0 Then
                            Nahrada = CDec(Math.Round((lPocetHodin * Priemer) * 0.6, 2, MidpointRounding.AwayFromZero))
                        Else
                            Nahrada = Math.Round((lPocetHodin * Priemer / 100) * PamNastaveniaGlobal.PoveternostneVplyvy, 2, MidpointRounding.AwayFromZero)
                        End If
                    Else
                        ' When a caller percentage is given, Priemer is read only after
                        ' NastavPriemerNaNahrady has run for the quarter returned by
                        ' DajKvartal(Mesiac), provided Priemer was 0 and a relationship was
                        ' passed.
                        If Priemer = 0 AndAlso in_PracPomer IsNot Nothing Then
                            NastavPriemerNaNahrady(in_PracPomer, DatoveFunkciePAM.DajKvartal(Mesiac), Rok, lMzdyVypocet)
                        End If
                        Nahrada = Math.Round(((lPocetHodin * Priemer / 100) * lPercento), 2, MidpointRounding.AwayFromZero)
                    End If

                ' Codes not listed use the full average rate with ordinary rounding.
                Case Else
                    Nahrada = Math.Round(lPocetHodin * Priemer, 2, MidpointRounding.AwayFromZero)
            End Select
        Else
            Nahrada = 0
        End If

        ' The item is recorded even when Nahrada is 0.
        TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, MzdovaPolozka, Nahrada, 0)

        If MzdovaPolozka.HrubaMzda = True Then
            lMzdyVypocet.HrubaMzda += Nahrada
        End If

        ' The linked time item records the hours. Only M142 also passes DovolenkaDniAktMes as the
        ' second value; other codes pass 0.
        If MzdovaPolozka.CasovaMzdovaPolozka IsNot Nothing Then
            MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky(MzdovaPolozka.CasovaMzdovaPolozka.Kod, Nothing, 0, 0)

            Dim HodnotaCP As Decimal = 0

            If lKodMzdovej = "M142" Then
                HodnotaCP = lMzdyVypocet.DovolenkaDniAktMes
            End If

            TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, MzdovaPolozka, lPocetHodin, HodnotaCP)
        End If

    End Sub

End Class
