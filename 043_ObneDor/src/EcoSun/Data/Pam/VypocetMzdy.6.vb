' Computes individual payroll items for one month (Rok, Mesiac): the base wage component for
' agreements and for regular employment, compensation amounts for absence codes, and meal
' allowance items. The base-wage functions share class fields with each other and with later
' calls. lPlanovanyPracFondZaMesiac and lPlanovanyPracFondZaMesiacObdobie carry the planned fund
' between calls, and ZakladnaMzda accumulates across items. Amounts reach the per-relationship
' item list through TestVytvorenieMzdovejPolozky, which merges by item code. DictPamMzdyVypocet
' must already hold an entry for the employee and work relationship, and Priemer must be set
' before compensation amounts are computed from it.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable


    ''' <summary>
    ''' Returns the base amount for an agreement item, capped at the item's Ciastka. When the
    ''' computed value is zero, a notice is logged and the full Ciastka is returned instead, so zero
    ''' is never returned unless Ciastka itself is zero.
    ''' </summary>
    Private Function VratZakladnuVypocitanuPolozkuDohoda(ByVal in_VypocitaneMzdovePolozky As PamMzdyVypocetPolozky, ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_MzdovaPolozka As tPamMzdove, _
    ByVal in_OdpracovaneHodiny As Decimal, ByVal in_PocetNadcasovychHodin As Decimal, ByVal in_OdpracovaneDni As Decimal, Optional ByVal lZaokruhlitHore As Boolean = False, _
    Optional ByVal lZistiPracovnyPlan As Boolean = True, Optional lBezSviatkov As Boolean = False) As Decimal

        Dim Vysledok As Decimal = Decimal.Zero


        Dim lOdpracovaneDni As Decimal


        ' With lZistiPracovnyPlan False, the shared field lPlanovanyPracFondZaMesiac keeps
        ' whatever an earlier call stored, so callers skipping this step rely on that order.
        If lZistiPracovnyPlan Then
            Select Case in_MzdovaPolozka.MzdovaPolozka.SposobVypoctuVstupneMzdove
                Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy
                    ' The month fund spans from the first day to the last day of Rok/Mesiac; the
                    ' last day comes from adding one month and subtracting one day, which handles
                    ' month lengths and leap years.
                    lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New DateTime(Rok, Mesiac, 1), New DateTime(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, True, True)
            End Select
        End If

        lOdpracovaneDni = in_OdpracovaneDni
        ' For items valid only for part of the month, the planned fund and worked days are
        ' recounted for PlatiOD..PlatiDO. The two calls differ only in the fifth argument, so this
        ' path replaces the caller's in_OdpracovaneDni.
        If in_VypocitaneMzdovePolozky.ZMPrepocitavat Then
            lPlanovanyPracFondZaMesiacObdobie = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, True, True)
            lOdpracovaneDni = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond, False, True)

        Else
            ' Without recalculation the period equals the whole month, which makes the
            ' period/month ratio below exactly 1.
            lPlanovanyPracFondZaMesiacObdobie = lPlanovanyPracFondZaMesiac
        End If

        Select Case in_MzdovaPolozka.MzdovaPolozka.SposobVypoctuVstupneMzdove
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka
                ZakladnaMzda += in_MzdovaPolozka.Ciastka
                Vysledok = in_MzdovaPolozka.Ciastka
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka
                If PlanovanyFondHodiny <> 0 Then

                    If lZaokruhlitHore Then
                        ' Computes hourly rate = Ciastka / month fund, times hours, scaled by
                        ' period/month fund. Example: 1000 / 160 * 80 * 1 = 500.00. Adding
                        ' 0.004999 before rounding to 2 places pushes any fraction above 0.000001
                        ' up a cent, e.g. 333.331 becomes 333.34.
                        Vysledok = Math.Round((in_MzdovaPolozka.Ciastka / CType(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac), Decimal)) * in_OdpracovaneHodiny * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac) + 0.004999, 2, MidpointRounding.AwayFromZero)
                    Else
                        Vysledok = Math.Round((in_MzdovaPolozka.Ciastka / CType(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac), Decimal)) * in_OdpracovaneHodiny * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac), 2, MidpointRounding.AwayFromZero)

                    End If
                End If
                ' ZakladnaMzda receives the full monthly amount regardless of how much was
                ' actually paid out above.
                ZakladnaMzda += in_MzdovaPolozka.Ciastka
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni
                If lZaokruhlitHore Then
                    Vysledok = Math.Round(in_MzdovaPolozka.Ciastka * lOdpracovaneDni + 0.004999, 2, MidpointRounding.AwayFromZero)
                Else
                    Vysledok = Math.Round(in_MzdovaPolozka.Ciastka * lOdpracovaneDni, 2, MidpointRounding.AwayFromZero)
                End If
                ' For day-based items the base wage counts the daily rate times the planned days,
                ' not the worked days.
                ZakladnaMzda += in_MzdovaPolozka.Ciastka * PlanovanyFondDni
        End Select

        If Vysledok = 0 Then
            Me.ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Odmena pre dohodu nebola prepočítaná!", True, "")
            Vysledok = in_MzdovaPolozka.Ciastka
        End If
        ' Caps the pro-rated result so it never exceeds the agreed Ciastka, including after the
        ' round-up nudge.
        If Vysledok > in_MzdovaPolozka.Ciastka Then Vysledok = in_MzdovaPolozka.Ciastka

        Return Vysledok
    End Function

    ''' <summary>
    ''' General base-component calculation for a work relationship; returns the rounded amount and
    ''' adds to ZakladnaMzda as a side effect. The Čiastka, Mesačná_čiastka and Odpracované_dni
    ''' branches parallel the agreement version. Unlike it, the zero result is returned as is.
    ''' </summary>
    Private Function VratZakladnuVypocitanuPolozku(ByVal in_VypocitaneMzdovePolozky As PamMzdyVypocetPolozky, ByVal lPracPomer As tPamPracovnyPomer, ByVal lSposobVypoctu As enumSposobVypoctuZakladnejMzdovejZlozky, _
    ByVal lCiastka As Decimal, ByVal lOdpracovaneHodiny As Decimal, ByVal lPocetNadcasovychHodin As Decimal, ByVal lOdpracovaneDni As Decimal, ByVal lDruhPracPomeru As enumDruhPracovnehoPomeru, _
    Optional ByVal lZaokruhlitHore As Boolean = False, Optional ByVal lZistiPracovnyPlan As Boolean = True, Optional lBezSviatkov As Boolean = False) As Decimal

        Dim Vysledok As Decimal = Decimal.Zero


        Dim lOdpracovaneDni_out, lOdpracovaneHodiny_out As Decimal


        ' Mesačná_čiastka always refreshes the month fund, even when lZistiPracovnyPlan is False,
        ' because its formula divides by that fund.
        If lZistiPracovnyPlan OrElse lSposobVypoctu = enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka Then
            Select Case lSposobVypoctu
                Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy
                    lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, New DateTime(Rok, Mesiac, 1), New DateTime(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, True, lBezSviatkov)
            End Select
        End If

        ' If the first count left the fund at zero (or it was skipped and the stored value was
        ' zero), it is recounted with the fifth argument False as a fallback.
        If lPlanovanyPracFondZaMesiac = Decimal.Zero Then
            lPlanovanyPracFondZaMesiac = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, New DateTime(Rok, Mesiac, 1), New DateTime(Rok, Mesiac, 1).AddMonths(1).AddDays(-1), DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, False, lBezSviatkov)
        End If

        lOdpracovaneDni_out = lOdpracovaneDni
        lOdpracovaneHodiny_out = lOdpracovaneHodiny

        If in_VypocitaneMzdovePolozky.ZMPrepocitavat Then
            lPlanovanyPracFondZaMesiacObdobie = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, True, True)
            lOdpracovaneDni_out = DajKalendarnyPocetPracDniZaMesiac(lPracPomer, in_VypocitaneMzdovePolozky.PlatiOD, in_VypocitaneMzdovePolozky.PlatiDO, DictPamMzdyVypocet(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid).PlanovanyDennyFond, False, True)
            ' In the recalculation path the worked hours are taken from the time records: the
            ' entry at key 0 minus the absence total at PamCas_NepritomnySpolu, replacing the
            ' caller's lOdpracovaneHodiny for the hour-based branch.
            lOdpracovaneHodiny_out = DictPamCas(lPracPomer.Oid)(0).Sum
            lOdpracovaneHodiny_out -= DictPamCas(lPracPomer.Oid)(PamCas_NepritomnySpolu).Sum
        Else
            lPlanovanyPracFondZaMesiacObdobie = lPlanovanyPracFondZaMesiac
        End If

        Select Case lSposobVypoctu
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka
                ZakladnaMzda += lCiastka
                ' A fixed amount is paid only when some hours were worked, but it still counts
                ' toward ZakladnaMzda.
                If lOdpracovaneHodiny <> 0 Then
                    Vysledok = lCiastka
                End If
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka
                ' Both the planned hours and the month fund must be nonzero here, which keeps the
                ' period ratio from dividing by zero.
                If PlanovanyFondHodiny <> 0 AndAlso lPlanovanyPracFondZaMesiac <> 0 Then
                    If lZaokruhlitHore Then
                        ' Here the round-up nudge is added before multiplying by the period ratio,
                        ' so it is scaled too. The Double arithmetic result is converted back to
                        ' Decimal on assignment.
                        Vysledok = Math.Round((CDbl((lCiastka / CDec(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac))) * (lOdpracovaneHodiny + lPocetNadcasovychHodin)) + 0.004999) * CDbl(lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac), 2, MidpointRounding.AwayFromZero)
                    Else
                        Vysledok = Math.Round(((lCiastka / CDec(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac))) * (lOdpracovaneHodiny + lPocetNadcasovychHodin)) * (lPlanovanyPracFondZaMesiacObdobie / lPlanovanyPracFondZaMesiac), 2, MidpointRounding.AwayFromZero)
                    End If
                End If
                ZakladnaMzda += lCiastka
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni
                If lZaokruhlitHore Then
                    Vysledok = Math.Round(lCiastka * lOdpracovaneDni_out + 0.004999, 2, MidpointRounding.AwayFromZero)
                Else
                    Vysledok = Math.Round(lCiastka * lOdpracovaneDni_out, 2, MidpointRounding.AwayFromZero)
                End If
                ZakladnaMzda += lCiastka * PlanovanyFondDni
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny
                ' Monthly-paid relationships are paid for worked hours only, and only when a
                ' planned fund exists. Others also get overtime hours: rate 5, 100 hours plus 10
                ' overtime gives 550.00.
                If lDruhPracPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                    If PlanovanyFondHodiny <> Decimal.Zero Then
                        If lZaokruhlitHore Then
                            Vysledok = Math.Round(lCiastka * lOdpracovaneHodiny_out + 0.004999, 2, MidpointRounding.AwayFromZero)
                        Else
                            Vysledok = Math.Round(lCiastka * lOdpracovaneHodiny_out, 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                Else
                    If lZaokruhlitHore Then
                        Vysledok = Math.Round(lCiastka * (lOdpracovaneHodiny_out + lPocetNadcasovychHodin) + 0.004999, 2, MidpointRounding.AwayFromZero)
                    Else
                        Vysledok = Math.Round(lCiastka * (lOdpracovaneHodiny_out + lPocetNadcasovychHodin), 2, MidpointRounding.AwayFromZero)
                    End If
                End If
                ' The base wage for hour-based items is the computed result times the planned fund
                ' hours.
                ZakladnaMzda += Vysledok * PlanovanyFondHodiny
            Case enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy
                Dim lVysledokMzdaZaFond As Decimal = 0
                ' First derives the wage for the fund: monthly-paid gets Ciastka pro-rated by
                ' hours over month fund; others get Ciastka times hours.
                If lDruhPracPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                    If PlanovanyFondHodiny <> Decimal.Zero Then
                        If lZaokruhlitHore Then
                            lVysledokMzdaZaFond = Math.Round(lCiastka * (lOdpracovaneHodiny / CType(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac), Decimal)) + 0.004999, 2, MidpointRounding.AwayFromZero)
                        Else
                            lVysledokMzdaZaFond = Math.Round(lCiastka * (lOdpracovaneHodiny / CType(IIf(lPlanovanyPracFondZaMesiac = Decimal.Zero, PlanovanyFondHodiny, lPlanovanyPracFondZaMesiac), Decimal)), 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                Else
                    If lZaokruhlitHore Then
                        lVysledokMzdaZaFond = Math.Round(lCiastka * lOdpracovaneHodiny + 0.004999, 2, MidpointRounding.AwayFromZero)
                    Else
                        lVysledokMzdaZaFond = Math.Round(lCiastka * lOdpracovaneHodiny, 2, MidpointRounding.AwayFromZero)
                    End If
                End If

                ' The percentage is then applied to lCiastka. Example: lCiastka 50, monthly-paid,
                ' 160 of 160 hours gives fund wage 50.00, then 50/100*50 = 25.00.
                If lZaokruhlitHore Then
                    Vysledok = Math.Round(((lVysledokMzdaZaFond / 100D) * lCiastka) + 0.004999, 2, MidpointRounding.AwayFromZero)
                Else
                    Vysledok = Math.Round((lVysledokMzdaZaFond / 100D) * lCiastka, 2, MidpointRounding.AwayFromZero)
                End If
        End Select


        Return Vysledok
    End Function

    ''' <summary>
    ''' Returns the Ciastka of the first item whose definition code matches, or 0 when no item
    ''' matches; later duplicates are ignored.
    ''' </summary>
    Private Function VratVypocitanuMzdovuPolozku(ByVal lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal lDefMzdPolozkaKod As String) As Decimal
        Dim lPamMzdyVypocetPolozky As PamMzdyVypocetPolozky = Nothing
        Dim lPamMzdyVypocetPolozky_list As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = lDefMzdPolozkaKod)
        Dim Vysledok As Decimal = 0

        If lPamMzdyVypocetPolozky_list.Count > 0 Then
            lPamMzdyVypocetPolozky = lPamMzdyVypocetPolozky_list(0)
            Vysledok = lPamMzdyVypocetPolozky.Ciastka
        End If

        Return Vysledok
    End Function

    ''' <summary>
    ''' Computes the compensation amount for an absence code, books it into the item list, and adds
    ''' it to HrubaMzda when the definition says so. It then books the hours under the definition's
    ''' linked time item. With lPocitatNahradu False the amount is zero but both items are still
    ''' created or touched.
    ''' </summary>
    Private Sub SpracujOstatneOdchylky_nahrady(ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal lPocetHodin As Decimal, ByVal lKodMzdovej As String, _
                               Optional ByVal lPocitatNahradu As Boolean = True, Optional ByVal lPercento As Decimal = 0, Optional ByVal in_PracPomer As tPamPracovnyPomer = Nothing)
        'Vypocet hrubej mzdy
        Dim lDefMzdPolozka As tDefiniciaMzdovaPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky(lKodMzdovej, Nothing, 0, 0)
        Dim Ciastka As Decimal = Decimal.Zero

        If lPocitatNahradu Then
            Select Case lKodMzdovej

                Case "M170":
                    ' The default is 60 % of hours times Priemer. A global NariadeneVolno
                    ' percentage replaces it, and a nonzero lPercento overrides both. Example: 8 h
                    ' at Priemer 10 gives 48.00.
                    If lPercento = 0 Then
                        If Me.PamNastaveniaGlobal.NariadeneVolno = 0 Then
                            Ciastka = Math.Round(CDbl(lPocetHodin * Me.Priemer) * 0.6 + 0.004999, 2, MidpointRounding.AwayFromZero)
                        Else
                            Ciastka = Math.Round(((lPocetHodin * Me.Priemer) / 100) * Me.PamNastaveniaGlobal.NariadeneVolno + 0.004999, 2, MidpointRounding.AwayFromZero)
                        End If
                    Else ' lPercento <> 0 
                        Ciastka = Math.Round(((lPocetHodin * Me.Priemer) / 100) * lPercento + 0.004999, 2, MidpointRounding.AwayFromZero)
                    End If

                Case "M4170":
                    ' Years from the threshold onward compare 80 % of PriemerNaPrekazky80Perc
                    ' (kept to 4 places) against a minimum rate. This branch reads
                    ' in_PracPomer.Parametre, so callers must pass the work relationship for this
                    ' code.
                    If Rok >= 2021 Then
                        Dim lHodnotaPriemerMesia80 As Decimal = Math.Round(PriemerNaPrekazky80Perc * 0.8D, 4, MidpointRounding.AwayFromZero)
                        ' A monthly-paid employee absent for the whole planned fund falls back to
                        ' MinimalnaMzda scaled by UvazokHodin/UvazokHodinZP, e.g. 20/40 gives half
                        ' the minimum.
                        If lPocetHodin = PlanovanyFondHodiny AndAlso in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                            If lHodnotaPriemerMesia80 < Me.PamNastaveniaGlobal.MinHodinovaTarifa Then
                                Ciastka = Me.PamNastaveniaGlobal.MinimalnaMzda
                                Ciastka = Math.Round((Ciastka * (in_PracPomer.Parametre.UvazokHodin / in_PracPomer.Parametre.UvazokHodinZP)), 2, MidpointRounding.AwayFromZero)
                            Else
                                Ciastka = Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc) / 100 * 80) + 0.004999, 2, MidpointRounding.AwayFromZero)
                                ' The minimum-wage floor after the 80 % calculation applies only
                                ' to full-time relationships, where the hours ratio is exactly 1.
                                If Ciastka < Me.PamNastaveniaGlobal.MinimalnaMzda AndAlso (in_PracPomer.Parametre.UvazokHodin / in_PracPomer.Parametre.UvazokHodinZP) = 1D Then Ciastka = Me.PamNastaveniaGlobal.MinimalnaMzda
                            End If
                        Else
                            Dim lMaxHodinovka As Decimal = 0
                            'lMaxHodinovka je limit minimalnej hodinovky, ak je priemerny zarobok 80% na stupen/rezim mensi nez limit hodinovky.
                            If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                                lMaxHodinovka = MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, PamNastaveniaGlobal, 1, 0)
                            Else
                                lMaxHodinovka = MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, PamNastaveniaGlobal, 1, 0)
                            End If

                            ' For partial absences the hourly floor comes from
                            ' MinimalnaHodinovaSadzbaStupenRezim; when the 80 % average is below
                            ' it, hours are paid at that floor instead.
                            If lHodnotaPriemerMesia80 < lMaxHodinovka Then
                                Ciastka = Math.Round(lPocetHodin * lMaxHodinovka + 0.004999, 2, MidpointRounding.AwayFromZero)
                            Else
                                Ciastka = Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc) / 100 * 80) + 0.004999, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    Else
                        Dim lHodnotaPriemerMesia80 As Decimal = Math.Round(PriemerNaPrekazky80Perc * 0.8D, 4, MidpointRounding.AwayFromZero)

                        ' Older years use the flat MinHodinovaTarifa as the hourly floor.
                        If lHodnotaPriemerMesia80 < Me.PamNastaveniaGlobal.MinHodinovaTarifa Then
                            Ciastka = Math.Round(lPocetHodin * PamNastaveniaGlobal.MinHodinovaTarifa + 0.004999, 2, MidpointRounding.AwayFromZero)
                        Else
                            Ciastka = Math.Round(((lPocetHodin * PriemerNaPrekazky80Perc) / 100 * 80) + 0.004999, 2, MidpointRounding.AwayFromZero)
                        End If
                    End If

                Case "M5170":    'nahrada ziskom.pr.prip.klauzulou
                    Ciastka = Math.Round(lPocetHodin * Me.Priemer + 0.004999, 2, MidpointRounding.AwayFromZero)

                Case "M4174": 'Barmherzigkeitsz.
                    Dim lPercent As Decimal = 0.8D
                    Ciastka = Math.Round((lPocetHodin * Me.Priemer) * lPercent + 0.004999, 2, MidpointRounding.AwayFromZero)

                Case "M4175": 'Kurzarbeit
                    ' PercentoKurzArbeit is stored as a whole percentage and converted to a
                    ' fraction here.
                    Dim lPercentoCislo As Decimal = Me.PamNastaveniaGlobal.PercentoKurzArbeit / 100D
                    Ciastka = Math.Round((lPocetHodin * Me.Priemer) * lPercentoCislo + 0.004999, 2, MidpointRounding.AwayFromZero)

                Case "M2_170":
                    ' Same percentage rules as M170, but rounded plainly to 2 places without the
                    ' round-up nudge.
                    If lPercento = 0 Then
                        If Me.PamNastaveniaGlobal.PoveternostneVplyvy = 0 Then
                            Ciastka = Math.Round(CDbl(lPocetHodin * Me.Priemer) * 0.6, 2, MidpointRounding.AwayFromZero)
                        Else
                            Ciastka = Math.Round(((lPocetHodin * Me.Priemer) / 100) * Me.PamNastaveniaGlobal.PoveternostneVplyvy, 2, MidpointRounding.AwayFromZero)
                        End If
                    Else ' lPercento <> 0 
                        ' With an explicit percentage and no average yet, NastavPriemerNaNahrady
                        ' is called for the current quarter before Priemer is used; the default
                        ' Nothing for in_PracPomer skips this.
                        If Priemer = 0 AndAlso in_PracPomer IsNot Nothing Then
                            NastavPriemerNaNahrady(in_PracPomer, DatoveFunkciePAM.DajKvartal(Me.Mesiac), Me.Rok, lMzdyVypocet)
                        End If
                        Ciastka = Math.Round(((lPocetHodin * Priemer) / 100) * lPercento, 2, MidpointRounding.AwayFromZero)
                    End If

                Case Else
                    ' Unlisted codes pay hours at the full Priemer with plain rounding.
                    Ciastka = Math.Round(lPocetHodin * Me.Priemer, 2, MidpointRounding.AwayFromZero)

            End Select
        Else
            Ciastka = Decimal.Zero
        End If

        Me.TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, Ciastka)

        ' The HrubaMzda flag is read from the compensation definition before lDefMzdPolozka is
        ' replaced below, so this order matters.
        If lDefMzdPolozka.HrubaMzda Then lMzdyVypocet.HrubaMzda += Ciastka

        ' Switches to the definition's linked time item so the hours, not the amount, are booked
        ' under that code.
        lDefMzdPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky(lDefMzdPolozka.CasovaMzdovaPolozka.Kod, Nothing, 0, 0)

        Me.TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, lPocetHodin)
    End Sub

    ''' <summary>
    ''' Appends a new item holding the hours as its Ciastka for the given code without merging, so
    ''' repeated calls add separate entries with the same code.
    ''' </summary>
    Private Sub SpracujOstatneOdchylky_IbaPrerusenia(lPracovnyPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByVal lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal lPocetHodin As Decimal, ByVal lKodMzdovej As String)
        Dim lNovaPolozka As New PamMzdyVypocetPolozky
        lNovaPolozka.Mesiac = Me.Mesiac
        lNovaPolozka.Rok = Me.Rok
        lNovaPolozka.Ciastka = lPocetHodin
        lNovaPolozka.MzdovaPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky(lKodMzdovej, Nothing, 0, 0)
        lMzdyVypocetPolozky.Add(lNovaPolozka)

    End Sub

    ''' <summary>
    ''' Adds lCiastka, rounded to 2 places away from zero, to the first item with the same
    ''' definition code, or appends a new item when none exists. out_Ciastka returns the item's
    ''' running total. Example: existing 100.00 plus 12.345 gives 112.35.
    ''' </summary>
    Private Sub TestVytvorenieMzdovejPolozky(ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByRef lDefMzdPolozka As tDefiniciaMzdovaPolozka, ByVal lCiastka As Decimal, _
    Optional ByRef out_Ciastka As Decimal = 0)
        Dim lPamMzdyVypocetPolozky As PamMzdyVypocetPolozky = Nothing
        Dim lHladanaDefMzdPolozka As tDefiniciaMzdovaPolozka = lDefMzdPolozka
        Dim lPamMzdyVypocetPolozky_list As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = lHladanaDefMzdPolozka.Kod)

        If lPamMzdyVypocetPolozky_list.Count > 0 Then
            lPamMzdyVypocetPolozky = lPamMzdyVypocetPolozky_list(0)
            ' The same object is reinserted at its index and the old slot removed, so list
            ' position and order stay unchanged.
            Dim lIndexPolozky As Integer = lMzdyVypocetPolozky.IndexOf(lPamMzdyVypocetPolozky)
            lPamMzdyVypocetPolozky.Ciastka += Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero)
            lMzdyVypocetPolozky.Insert(lIndexPolozky, lPamMzdyVypocetPolozky)
            lMzdyVypocetPolozky.RemoveAt(lIndexPolozky + 1)
        Else
            ' A new item is created only for a non-Nothing definition.
            If lDefMzdPolozka IsNot Nothing Then
                lPamMzdyVypocetPolozky = New PamMzdyVypocetPolozky
                lPamMzdyVypocetPolozky.Mesiac = Me.Mesiac
                lPamMzdyVypocetPolozky.Rok = Me.Rok
                lPamMzdyVypocetPolozky.Ciastka = Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero)
                lPamMzdyVypocetPolozky.MzdovaPolozka = lDefMzdPolozka
                lMzdyVypocetPolozky.Add(lPamMzdyVypocetPolozky)
            End If
        End If

        out_Ciastka = lPamMzdyVypocetPolozky.Ciastka
    End Sub

    ''' <summary>
    ''' Books meal allowance amounts into the relationship's item list from
    ''' DictPamMzdyVypocetPolozky. Zero amounts add no item.
    ''' </summary>
    Private Sub SpracujFinancnyPrispevokNaStravu(ByVal in_PracovnyPomer As tPamPracovnyPomer)

        Dim lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracovnyPomer.Oid)
        Dim lDefMzdPolozka As tDefiniciaMzdovaPolozka = Nothing
        Dim Ciastka As Decimal = 0
        Dim lOut_Ciastka As Decimal

        ' The part paid with the wage is booked under M3_981 only when the global setting allows
        ' it and the relationship does not use the electronic meal card.
        If PamNastaveniaGlobal.PrispNaStravuSoMzdou AndAlso in_PracovnyPomer.Parametre.PrispevokNaStravuSposob <> enumSposobStravovania.Elektronická_stravovacia_karta Then
            Ciastka = DajZalohuPrispevkuNaStravu(EditUOW, in_PracovnyPomer, True)
            If Ciastka <> Decimal.Zero Then
                lDefMzdPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky("M3_981", Nothing, 0, 0)

                TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, Ciastka, lOut_Ciastka)
            End If
        End If

        ' The amount from the False variant is booked under M3_288 regardless of the setting
        ' above.
        Ciastka = DajZalohuPrispevkuNaStravu(EditUOW, in_PracovnyPomer, False)
        If Ciastka <> Decimal.Zero Then
            lDefMzdPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky("M3_288", Nothing, 0, 0)
            TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, Ciastka, lOut_Ciastka)
        End If

    End Sub
End Class
End Namespace
