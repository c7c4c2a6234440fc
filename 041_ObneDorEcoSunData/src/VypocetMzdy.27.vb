' Computes sickness-related payroll figures for one contract in the payroll month given by Rok and
' Mesiac. These are the daily assessment base, the calendar days and hours before a sickness
' starts, a probable average used for compensation, and the split of an absence into day bands.
' All the methods read shared class state: EditUOW for database sums, and the dictionaries
' DictPamCas, DictPamMzdyVypocet and DictPamMzdyVypocetPolozky keyed by contract or person Oid. In
' its short-history branch, VypocitajDennyVymeriavaciZaklad reads KalendarneDniDoPN,
' OdpracovaneHodDoPN and Paragraf, which DniDoPN writes, so DniDoPN must run first for the same
' record. The day-band splitters count only days that fall inside the payroll month.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf.Import

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Returns the daily assessment base truncated to four decimals and capped at
    ''' PamNastaveniaGlobal.MaximalnyDVZ. One short-history path also writes AktDVZ_VZ and
    ''' AktDVZ_Dni onto the record passed in.
    ''' </summary>
    Private Function VypocitajDennyVymeriavaciZaklad(ByVal in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocet As PamMzdyVypocet) As Decimal
        Dim lDennyVymeriavaciZaklad As Decimal

        lDennyVymeriavaciZaklad = 0
        ' A contract that ended before the first day of the payroll month gets 0 at once.
        ' Date.MinValue counts as having no end date.
        If in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec < New Date(Rok, Mesiac, 1) Then
            Return 0
        End If

        ' Wrapping the value in pipes means only a whole code matches. For example "|ZECDN|" is
        ' not found inside "|ZECDNDP|", so each listed code must appear on its own.
        If "|ZECDN|ZECDNDP|ZECDNNPDPPVN|ZECDNSDP|".Contains(String.Format("|{0}|", in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP)) Then
            ' For these employee types the base comes from contract hours and PriemerNaNahradu,
            ' not from history. For example, 40 hours and a PriemerNaNahradu of 10 give
            ' 40*4.348*10 = 1739.2, then 1739.2/30.4167 truncated gives 57.1791.
            Dim pocetTyzdnov As Decimal = in_PracPomer.Parametre.UvazokHodinZP * 4.348
            Dim lOproxmorocnaMzda As Decimal = pocetTyzdnov * in_PamMzdyVypocet.PriemerNaNahradu
            lDennyVymeriavaciZaklad = Int(lOproxmorocnaMzda / 30.4167 * 10000) / 10000
        Else
            'Výpočet dňového vymeriavacieho základu pre nemocenské dávky
            Dim lPocetKalendarnychDni As Decimal
            Dim lPocetKalendarnychDniPredchRok As Decimal
            Dim lVymeriavaciZaklad As Decimal
            Dim lVymeriavaciZakladPredchRok As Decimal

            ' Previous-year days and base for this contract, summed only over records with a
            ' positive employee contribution (NpOdvodZamestnanec > 0).
            lPocetKalendarnychDni = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.PocetDniNemocenskehoPoistenia))), CriteriaOperator.Parse(String.Format("{0}.Oid=? And {1}=? And {2}>? ", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Rok), NameOf(tPamMzdyVypocet.NpOdvodZamestnanec)), in_PracPomer.Oid, Rok - 1, 0)))
            lVymeriavaciZaklad = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec))), CriteriaOperator.Parse(String.Format("{0}.Oid=? And {1}=? And {2}>? ", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Rok), NameOf(tPamMzdyVypocet.NpOdvodZamestnanec)), in_PracPomer.Oid, Rok - 1, 0)))

            ' Positive values already held on the record replace the queried sums. The days are
            ' reduced by VyluceneKalendarneDni2.
            If in_PamMzdyVypocet.KalendarneDniCelkom2 > 0 Then
                lPocetKalendarnychDni = in_PamMzdyVypocet.KalendarneDniCelkom2 - in_PamMzdyVypocet.VyluceneKalendarneDni2
            End If
            If in_PamMzdyVypocet.VymeriavaciZaklad2 > 0 Then
                lVymeriavaciZaklad = in_PamMzdyVypocet.VymeriavaciZaklad2
            End If

            ' Days and base from earlier months of the current payroll year, using the same
            ' contribution filter. Together with the previous-year sums these form the combined
            ' history.
            lPocetKalendarnychDniPredchRok = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.PocetDniNemocenskehoPoistenia))), CriteriaOperator.Parse(String.Format("{0}.Oid=? And {1}=? And {2}<? And {3}>? ", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Rok), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.NpOdvodZamestnanec)), in_PracPomer.Oid, Rok, Mesiac, 0)))
            lVymeriavaciZakladPredchRok = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec))), CriteriaOperator.Parse(String.Format("{0}.Oid=? And {1}=? And {2}<? And {3}>? ", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Rok), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.NpOdvodZamestnanec)), in_PracPomer.Oid, Rok, Mesiac, 0)))

            ' The base uses enough history when the previous year has at least 90 days, or when
            ' the contract started before the previous year began. Otherwise it falls to the
            ' short-history branch.
            If (lPocetKalendarnychDni >= 90 OrElse in_PracPomer.Zaciatok < New Date(Rok - 1, 1, 1)) Then
                ' In the one year hard-coded here, contracts that started after the coded date
                ' combine both periods. Other contracts divide previous-year figures only.
                If Rok = 2015 Then
                    If in_PracPomer.Zaciatok > New Date(2014, 1, 1) Then
                        'Zmena od 1.1.2015
                        lDennyVymeriavaciZaklad = Int(((lVymeriavaciZaklad + lVymeriavaciZakladPredchRok) / (lPocetKalendarnychDni + lPocetKalendarnychDniPredchRok)) * 10000) / 10000
                    Else
                        lDennyVymeriavaciZaklad = Int(lVymeriavaciZaklad / lPocetKalendarnychDni * 10000) / 10000
                    End If
                Else
                    ' For a long-standing contract only the previous year is used. A newer one
                    ' combines both periods, and a zero day total yields 0 so that the later
                    ' fallbacks apply.
                    If in_PracPomer.Zaciatok < New Date(Rok - 1, 1, 1) Then
                        If lPocetKalendarnychDni <> 0 Then
                            lDennyVymeriavaciZaklad = Int(lVymeriavaciZaklad / lPocetKalendarnychDni * 10000) / 10000
                        Else
                            lDennyVymeriavaciZaklad = 0
                        End If
                    Else
                        If lPocetKalendarnychDniPredchRok + lPocetKalendarnychDni <> 0 Then
                            lDennyVymeriavaciZaklad = Int(((lVymeriavaciZaklad + lVymeriavaciZakladPredchRok) / (lPocetKalendarnychDni + lPocetKalendarnychDniPredchRok)) * 10000) / 10000
                        Else
                            lDennyVymeriavaciZaklad = 0
                        End If

                    End If
                End If
            Else
                ' Short history that still reaches 90 days across both periods uses the combined
                ' quotient.
                If lPocetKalendarnychDniPredchRok + lPocetKalendarnychDni >= 90 Then
                    lDennyVymeriavaciZaklad = Int(((lVymeriavaciZaklad + lVymeriavaciZakladPredchRok) / (lPocetKalendarnychDni + lPocetKalendarnychDniPredchRok)) * 10000) / 10000
                Else
                    'Pridane 2020-06-19 ked je menej ako 90 dni tak prave k aktuálnemu období sa berú delta kalendárnych dní a výmerečných základov
                    Dim aktDeltaVZ As Decimal = 0
                    ' The current month's share is taken from the values DniDoPN stored: calendar
                    ' days and hours worked before the sickness began.
                    Dim aktDeltaDni As Decimal = in_PamMzdyVypocet.KalendarneDniDoPN
                    Dim aktDeltaHod As Decimal = in_PamMzdyVypocet.OdpracovaneHodDoPN

                    ' The hours of the whole month's paid time form the base for prorating. They
                    ' are holiday compensation, worked hours, leave and the Paragraf hours.
                    Dim deltaHodDoPN As Decimal = in_PamMzdyVypocet.PocetHodNahrZaSviatok +
                                                in_PamMzdyVypocet.OdpracovaneHodiny +
                                                in_PamMzdyVypocet.PocetHodinDovolenka +
                                                in_PamMzdyVypocet.Paragraf

                    aktDeltaVZ = in_PamMzdyVypocet.VymeriavaciZakladNPZamestnanec
                    If deltaHodDoPN <> 0 Then
                        ' The month's base is prorated by hours before the sickness. For example,
                        ' a base of 1000 over 160 hours, with 40 hours worked before, gives 250.
                        aktDeltaVZ = (aktDeltaVZ / deltaHodDoPN) * aktDeltaHod
                    End If

                    ' The current delta only decides this branch. When it pushes the total to 90
                    ' or more, the quotient still uses the historical sums alone.
                    If lPocetKalendarnychDniPredchRok + lPocetKalendarnychDni + aktDeltaDni >= 90 Then
                        lDennyVymeriavaciZaklad = Int(((lVymeriavaciZaklad + lVymeriavaciZakladPredchRok) / (lPocetKalendarnychDni + lPocetKalendarnychDniPredchRok)) * 10000) / 10000
                    Else
                        ' Keeps the delta on the record alongside the result it fed into.
                        in_PamMzdyVypocet.AktDVZ_VZ = aktDeltaVZ
                        in_PamMzdyVypocet.AktDVZ_Dni = aktDeltaDni

                        If (lPocetKalendarnychDniPredchRok + lPocetKalendarnychDni + aktDeltaDni) <> 0 Then
                            ' Example: no previous-year data, 30 earlier days with a base of 900,
                            ' and a delta of 250 over 10 days give 1150/40 = 28.75.
                            lDennyVymeriavaciZaklad = Int(((lVymeriavaciZaklad + lVymeriavaciZakladPredchRok + aktDeltaVZ) / (lPocetKalendarnychDni + lPocetKalendarnychDniPredchRok + aktDeltaDni)) * 10000) / 10000
                        Else
                            lDennyVymeriavaciZaklad = 0
                        End If
                    End If

                End If
            End If

            ' Fallback order when the result is zero: first PravdepodobnyDVZ, then the tariff wage
            ' spread over the days of the month.
            If lDennyVymeriavaciZaklad = 0 Then
                lDennyVymeriavaciZaklad = in_PamMzdyVypocet.PravdepodobnyDVZ
            End If

            If lDennyVymeriavaciZaklad = 0 AndAlso TarifnaMzda <> 0 Then
                ' Math.Round on a Decimal uses round-half-to-even by default. For example, 1500 in
                ' a 30-day month gives 50.
                lDennyVymeriavaciZaklad = Math.Round(TarifnaMzda / lPoslednyDenVMesiaci.Day, 4)
            End If

        End If

        ' The cap applies to both the hours-based and the history-based result.
        If lDennyVymeriavaciZaklad > PamNastaveniaGlobal.MaximalnyDVZ Then
            lDennyVymeriavaciZaklad = PamNastaveniaGlobal.MaximalnyDVZ
        End If

        Return lDennyVymeriavaciZaklad
    End Function


    ''' <summary>
    ''' Walks the days of the payroll month that fall within the contract. It records the calendar
    ''' days before the first sickness day, the hours worked before it, and the total of the
    ''' paid-leave categories. The in_PamCas array is indexed as [category row][day of month].
    ''' </summary>
    Private Sub DniDoPN(in_PracPomer As tPamPracovnyPomer, in_PamCas As Decimal()(), ByRef in_PamMzdyVypocet As PamMzdyVypocet)
        Dim lPrveHonyPN As Integer = 0, lDen2 As Integer = 1
        Dim lDniPrac As Decimal = 0, lPrevoskvoriaK As Decimal = 0, lSickday As Decimal = 0 '18.4.2022 - nepredĺžovali sa sickdays R2G-148
        Dim kalendarneDni As Decimal = 0, odpracoaneHodiny As Decimal = 0
        Dim lJePN As Boolean = False
        ' A contract starting inside the month starts the walk on its start day. Otherwise the
        ' walk starts on day 1.
        If in_PracPomer.Zaciatok > New Date(Rok, Mesiac, 1) Then lDen2 = in_PracPomer.Zaciatok.Day

        Dim lDen3 As Integer = PocetKalendarnychDni
        ' A contract ending before the last day of the month stops the walk on its end day. An end
        ' date on the last day keeps the full month.
        If in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec.Value > Date.MinValue AndAlso in_PracPomer.Koniec.Value < New Date(Rok, Mesiac, PocetKalendarnychDni) Then lDen3 = in_PracPomer.Koniec.Value.Day

        For lDen = lDen2 To lDen3
            ' The first day with any sickness or injury category marks the start. The leave and
            ' holiday hours added here are the totals up to the previous day, because today's
            ' values are added only further down the loop.
            If in_PamCas(3)(lDen) + in_PamCas(PamCas_NemocBezNP)(lDen) + in_PamCas(PamCas_NemocKratenieNP)(lDen) + in_PamCas(7)(lDen) + in_PamCas(6)(lDen) > 0 AndAlso lPrveHonyPN = 0 Then
                lPrveHonyPN = lDen
                odpracoaneHodiny += lDniPrac + lPrevoskvoriaK
                lJePN = True
            End If

            ' Only days before the sickness count. Every calendar day is counted, but row 0 hours
            ' are added only when the absence row for that day is zero.
            If lPrveHonyPN = 0 Then
                If in_PamCas(PamCas_Nepritomny)(lDen) = 0 Then
                    odpracoaneHodiny += in_PamCas(0)(lDen)
                End If
                kalendarneDni += 1
            End If
            ' These sums keep running after the sickness starts, so Paragraf receives the total
            ' for the whole walked range.
            lDniPrac += in_PamCas(PamCas_PracovneVolnoSnahradou)(lDen)
            lDniPrac += in_PamCas(PamCas_PVsNahradouNesledovane)(lDen)
            lDniPrac += in_PamCas(PamCas_PVodboryAzamestnaneckaRada)(lDen)
            lDniPrac += in_PamCas(PamCas_SprevadzanieClenaRodiny)(lDen)
            lDniPrac += in_PamCas(PamCas_SprevadzanieClRodDieta)(lDen)
            lDniPrac += in_PamCas(PamCas_SkolskeVolno)(lDen)
            lPrevoskvoriaK += in_PamCas(PamCas_RiadnaDovolenka)(lDen)
            lSickday += in_PamCas(PamCas_SickDays)(lDen) '18.4.2022 - nepredĺžovali sa sickdays R2G-148
        Next

        in_PamMzdyVypocet.KalendarneDniDoPN = kalendarneDni
        ' With a sickness, the hours stop at its start. Without one, the whole range's leave,
        ' holiday and sick-day hours are added to the worked hours.
        If lJePN Then
            in_PamMzdyVypocet.OdpracovaneHodDoPN = odpracoaneHodiny
        Else
            in_PamMzdyVypocet.OdpracovaneHodDoPN = odpracoaneHodiny + lDniPrac + lPrevoskvoriaK + lSickday
        End If

        in_PamMzdyVypocet.Paragraf = lDniPrac
    End Sub

    ''' <summary>
    ''' Estimates an average for compensation from the contract's monthly wage items. Amount-type
    ''' items are divided by 21.74 and by the planned daily fund, then hourly-type items are added.
    ''' For example, 2174 over a fund of 8 plus 5 gives 100/8 + 5 = 17.5, rounded to four decimals
    ''' with midpoints away from zero.
    ''' </summary>
    Private Function VypocitajPravdepodobnyPriemerNaNahradu(in_PracPomer As tPamPracovnyPomer, in_PlanovanyDennyFond As Decimal) As Decimal
        Dim lPravdPriemerNaNahradu As Decimal = 0
        Dim lMzdyVypocetPolozkyList As List(Of PamMzdyVypocetPolozky)
        lMzdyVypocetPolozkyList = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

        Dim lCiastkaMesac As Decimal = 0, lPreplatok As Decimal = 0

        ' The window runs from the first day of the payroll month to the first day of the next
        ' month. December rolls over to January of the following year.
        Dim lPlatnostOd As Date = New Date(Rok, Mesiac, 1), lPlatnostDo As Date = New Date(IIf(Mesiac = 12, Rok + 1, Rok), IIf(Mesiac = 12, 1, Mesiac + 1), 1)
        ' Selects this contract's wage items whose validity overlaps the window. An item qualifies
        ' if it starts on or before the window end and ends on or after its start, or has no end.
        Dim lFiltrOsMzda As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}<=? And({2}>=? Or Isnull({3}))", NameOf(tPamMzdove.PamPracovnyPomer), NameOf(tPamMzdove.PlatnostOd), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.PlatnostDo)), in_PracPomer.Oid, lPlatnostDo, lPlatnostOd)
        Dim lMzdovePolozkyList As List(Of tPamMzdove) = (New XPCollectionSun(Of tPamMzdove)(EditUOW, lFiltrOsMzda)).ToList

        'Mesačná mzdová zložka začenenená do výpočiu priemerného zárobku
        If lMzdyVypocetPolozkyList.Count = 0 Then
            'Ak sú data pre mzdové položky prisluchajúce mesiacu za ktorý sa počíta výplata a neboli doreš tak sa odvodzujú z aktuálnej evidencie mzdových položiek. Jedná sa o snahu zohľadniť aj skorý nástup z ura do PN
            lPlatnostDo = lPlatnostDo.AddDays(-1)
            ' With no computed items for the contract, the sums come from the stored wage items
            ' instead. Hours-based items, excluding code M012, go to the hourly part, and
            ' amount-based items go to the amount part.
            lCiastkaMesac = lMzdovePolozkyList.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny AndAlso x.MzdovaPolozka.Kod <> "M012").Sum(Function(c) c.Ciastka)
            lPreplatok = lMzdovePolozkyList.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka AndAlso x.MzdovaPolozka.Kod <> "M012").Sum(Function(c) c.Ciastka)
        Else
            ' Computed items of the payroll month are split by HodinovaSadzba: true goes to the
            ' hourly part and false to the amount part. Both sum Zaklad.
            lCiastkaMesac = lMzdyVypocetPolozkyList.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.HodinovaSadzba = True).Sum(Function(c) c.Zaklad)
            lPreplatok = lMzdyVypocetPolozkyList.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.HodinovaSadzba = False).Sum(Function(c) c.Zaklad)
        End If

        Dim lPercZMzdy As Decimal = 0
        ' Percentage items are added up as a percent. The percent is then applied to M003 amounts,
        ' which join the hourly part, and to amount-based M002 amounts, which join the amount
        ' part. For example, 10 percent of 5 adds 0.5.
        lPercZMzdy = lMzdovePolozkyList.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.MzdovaPolozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy).Sum(Function(c) c.Ciastka)
        If lPercZMzdy > 0 Then
            'Je započitateľné Percento z Mesačnej mzdy
            Dim lPercZMzdyS3obdobiNevypl As Decimal = 0
            lPercZMzdyS3obdobiNevypl = lMzdovePolozkyList.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.MzdovaPolozka.Kod = "M003").Sum(Function(c) c.Ciastka)
            Dim lPercZMzdyS3obdobiSposobVyplMzdove As Decimal = 0
            lPercZMzdyS3obdobiSposobVyplMzdove = lMzdovePolozkyList.FindAll(Function(x) x.MzdovaPolozka.RodicMzdovejPolozky.PriemerPrePPU = EnumKamPriemerPPU.Mesačne And x.MzdovaPolozka.RodicMzdovejPolozky.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka AndAlso x.MzdovaPolozka.Kod = "M002").Sum(Function(c) c.Ciastka)
            lCiastkaMesac = lCiastkaMesac + (lPercZMzdyS3obdobiNevypl * lPercZMzdy / 100)
            lPreplatok = lPreplatok + (lPercZMzdyS3obdobiSposobVyplMzdove * lPercZMzdy / 100)
        End If

        ' A zero or negative fund leaves the result at 0 and avoids dividing by zero.
        If in_PlanovanyDennyFond > 0 Then
            lPravdPriemerNaNahradu = Math.Round((lPreplatok / 21.74) / in_PlanovanyDennyFond + lCiastkaMesac, 4, MidpointRounding.AwayFromZero)
        End If

        ' For this contract type, a zero result falls back to the monthly-average items of the
        ' previous quarter. Quarter 1 wraps to quarter 4 of the prior year, and quarter 2 maps to
        ' months 4 through 6.
        If lPravdPriemerNaNahradu = 0 AndAlso in_PracPomer.Parametre.DruhPracovnehoPomeru = EnumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
            'Ak je zamestnavateľ v dobe nemoci označený ako jednicovo odmeňovaný a pre cistotu aby sa počítlo aj s prípadnými starými držbami dňa spätne načíta posledný priemerný zárobok a zarovná sa na platný pracovný fond v danom mesiaci V tomto prípade
            Dim lKvartal As Integer = DatoveFunkciePAM.DajKvartal(Mesiac), lPredchKvartalIdxOd As Integer, lPredchKvartalIdxDo As Integer
            If lKvartal = 1 Then
                lKvartal = 4
            Else
                lKvartal -= 1
            End If
            lPredchKvartalIdxDo = lKvartal * 3
            lPredchKvartalIdxOd = lPredchKvartalIdxDo - 2
            Dim lPredchKvartalRok As Integer = Rok
            If lKvartal > 0 Then
                lPredchKvartalRok = IIf(lKvartal < 4, Rok, Rok - 1)
            End If

            Dim lEditUOW As UnitOfWorkEcoSun = Nothing

            ' For months 1 to 3 the previous quarter lies in the prior year, so a unit of work for
            ' that year is created. Later months reuse EditUOW.
            If Mesiac <= 3 Then
                lEditUOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, lPredchKvartalRok, eAplikaciaTyp.Vseobecne, "1")
            Else
                lEditUOW = EditUOW
            End If

            ' Sums Ciastka of the computed items for the contract, the quarter's year and its
            ' month range, restricted to items whose definition averages monthly.
            Dim lCiastkaJednicovoOdmen As Decimal = CDec(lEditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}>=? And {3}<=? And {4}.{5} =?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamMzdyVypocetPolozky.Rok), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tDefiniciaMzdovaPolozka.PriemerPrePPU)), in_PracPomer.Oid, lPredchKvartalRok, lPredchKvartalIdxOd, lPredchKvartalIdxDo, enumKamPriemerPPU.Mesačne)))
            If lCiastkaJednicovoOdmen > 0 Then
                ' Example: a quarter sum of 2174 with a fund of 8 gives 2174/21.74/8 = 12.5.
                lPravdPriemerNaNahradu = CDec(Math.Round(((lCiastkaJednicovoOdmen / 21.74) / in_PlanovanyDennyFond), 4, MidpointRounding.AwayFromZero))
            End If

            lEditUOW = Nothing

        End If

        Return lPravdPriemerNaNahradu
    End Function
    ''' <summary>
    ''' Moves a quarter by -1, 0 or +1 and wraps the year, so from quarter 4 a step of +1 gives
    ''' quarter 1 of the next year. Any other step leaves every argument unchanged.
    ''' </summary>
    Public Sub DalsiKvartal(ByRef in_Kvartal As Integer, ByRef in_Rok As Integer, Optional in_zmena As Integer = 1, Optional ByRef in_mesiacOd As Integer = -1, Optional ByRef in_mesiacDo As Integer = -1)
        If in_zmena < -1 Or in_zmena > 1 Then Exit Sub
        in_Kvartal += in_zmena
        If in_Kvartal > 4 Then
            in_Kvartal = 1
            in_Rok += 1
        ElseIf in_Kvartal = 0 Then
            in_Kvartal = 4
            in_Rok -= 1
        End If
        ' The month arguments are recalculated only when the caller passes a value other than -1.
        ' For quarter 2 they become 3 and 7.
        If in_mesiacOd <> -1 Then in_mesiacOd = ((in_Kvartal - 1) * 3)
        If in_mesiacDo <> -1 Then in_mesiacDo = ((in_Kvartal - 1) * 3) + 4
    End Sub

    ''' <summary>
    ''' Numbers each day from DatumOd up to, but not including, DatumDo. Days 1 to 3 fall in the
    ''' first band, days 4 to 90 in the second and later days in the third. Only days inside the
    ''' payroll month are counted, though numbering begins at DatumOd, so an absence starting in the
    ''' previous month enters this month already partly used.
    ''' </summary>
    Private Sub RozdelDatumyDoItervalov90(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal)
        Dim lDatCyklOd As Date = DatumOd
        Dim lDenCerezObdobie As Integer = 0

        Do3Dni = 0
        Od4az10Dni = 0
        Od11Dni = 0
        Do While lDatCyklOd < DatumDo
            lDenCerezObdobie += 1
            ' Example: an absence starting on the last day of the previous month counts that day
            ' as day 1 but does not tally it. The 1st and 2nd of this month go to the first band,
            ' and the 3rd goes to the second.
            If lDenCerezObdobie <= 3 AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Do3Dni += 1
            ElseIf lDenCerezObdobie <= 90 AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od4az10Dni += 1
            ElseIf lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od11Dni += 1
            End If

            lDatCyklOd = lDatCyklOd.AddDays(1)
        Loop
    End Sub

    ''' <summary>
    ''' Uses the same counting as the 90-day splitter, but the second band ends at day 14.
    ''' </summary>
    Private Sub RozdelDatumyDoItervalov14(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal)
        Dim lDatCyklOd As Date = DatumOd
        Dim lDenCerezObdobie As Integer = 0

        Do3Dni = 0
        Od4az10Dni = 0
        Od11Dni = 0
        Do While lDatCyklOd < DatumDo
            lDenCerezObdobie += 1
            If lDenCerezObdobie <= 3 AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Do3Dni += 1
            ElseIf lDenCerezObdobie <= 14 AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od4az10Dni += 1
            ElseIf lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od11Dni += 1
            End If

            lDatCyklOd = lDatCyklOd.AddDays(1)
        Loop
    End Sub

    ''' <summary>
    ''' Uses the same banding, with the second band ending at the caller's in_DniNahradyPrijmu. For
    ''' each day in the first two bands, it also adds that day's working hours to
    ''' HodNahrPrijmuPracovne on the contract's calculation record.
    ''' </summary>
    Private Sub RozdelDatumyDoItervalov(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal, in_DniNahradyPrijmu As Integer, in_Nepritomnost As enumDruhNepritomnosti, in_pracPomer As tPamPracovnyPomer)
        Dim lDatCyklOd As Date = DatumOd
        Dim lDenCerezObdobie As Integer = 0

        Do3Dni = 0
        Od4az10Dni = 0
        Od11Dni = 0

        Dim lOsobaOid As Guid = in_pracPomer.Zamestnanec.Oid
        Dim lPracpomerOid As Guid = in_pracPomer.Oid
        ' Looks up the record by person Oid, then contract Oid. It is written back under the same
        ' keys after the loop, so the dictionary holds the updated value.
        Dim lVypocetPolozka As PamMzdyVypocet = DictPamMzdyVypocet(lOsobaOid)(lPracpomerOid)
        Dim lDictPamCas As Decimal()() = DictPamCas(lPracpomerOid)

        Do While lDatCyklOd < DatumDo
            lDenCerezObdobie += 1
            If lDenCerezObdobie <= 3 AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Do3Dni += 1
                lVypocetPolozka.HodNahrPrijmuPracovne += PracovneHodinyNahradaPrijmu(in_Nepritomnost, lDatCyklOd, lDictPamCas)
            ElseIf lDenCerezObdobie <= in_DniNahradyPrijmu AndAlso lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od4az10Dni += 1
                lVypocetPolozka.HodNahrPrijmuPracovne += PracovneHodinyNahradaPrijmu(in_Nepritomnost, lDatCyklOd, lDictPamCas)
            ElseIf lDatCyklOd.Month = Mesiac AndAlso lDatCyklOd.Year = Rok Then
                Od11Dni += 1
            End If

            lDatCyklOd = lDatCyklOd.AddDays(1)
        Loop

        DictPamMzdyVypocet(lOsobaOid)(lPracpomerOid) = lVypocetPolozka

    End Sub

    ''' <summary>
    ''' Returns row 0 hours for the given day of the month, and only for sickness and injury kinds.
    ''' Any other absence kind returns 0.
    ''' </summary>
    Private Function PracovneHodinyNahradaPrijmu(in_Nepritomnost As enumDruhNepritomnosti, AktualnyDatum As Date, in_PamCas As Decimal()()) As Decimal
        Dim lPracHodiny As Decimal = 0
        Select Case in_Nepritomnost
            Case enumDruhNepritomnosti.Nemoc,
                    enumDruhNepritomnosti.Nemoc_BezNP,
                    enumDruhNepritomnosti.Nemoc_Kratenie_NP,
                    enumDruhNepritomnosti.Nepracovný_úraz,
                    enumDruhNepritomnosti.Pracovný_úraz
                lPracHodiny = in_PamCas(0)(AktualnyDatum.Day)

        End Select
        Return lPracHodiny
    End Function

End Class
