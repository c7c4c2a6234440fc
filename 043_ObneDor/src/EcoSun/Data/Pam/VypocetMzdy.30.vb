' Computes the per-day base for a pay period and splits absence days into bands for the period
' held in the shared Rok and Mesiac. DniDoPN walks the per-day hour rows and writes the calendar
' days, the hours up to the first absence day and the Paragraf hours into PamMzdyVypocet.
' VypocitajDennyVymeriavaciZaklad later reads those fields, together with earlier months summed
' through EditUOW. PripocitajKalendarneDni clamps one absence to the month and banks its days
' through a RozdelDatumyDoItervalov variant. It appends the result to DictPamNemocVypocet under
' the employment Oid, and DajPocetPracDniZaObdobie counts days in DictPamCas.
Imports ObneDor.EcoSun.Data.Base
Imports ObneDor.EcoSun.Data.Dane
Imports ObneDor.EcoSun.Data.Zamestnanci
Imports ObneDor.EcoSun.Data.BlahaSav
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

#Region "Premenne"

#End Region

#Region "Konstanty"

#End Region

#Region "Dictionary/Kolekcie"

#End Region

#Region "Vlastnosti"


#End Region

#Region "Datumove premenne"

#End Region

#Region "Funkcie - Výpočet"


        ''' <summary>
        ''' Returns the daily base, truncated to 4 decimals and capped at
        ''' PamNastaveniaGlobal.MaximalnyDVZ. For the listed employee types it is derived from
        ''' contracted hours and PriemerNaNahradu. For all other types it is derived from summed
        ''' earlier bases and days, with fallbacks when the result is 0. It also writes AktDVZ_VZ
        ''' and AktDVZ_Dni into in_PamMzdyVypocet in one branch.
        ''' </summary>
        Private Function VypocitajDennyVymeriavaciZaklad(in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocet As PamMzdyVypocet) As Decimal

            Dim DennyVymeriavaciZaklad As Decimal = 0

            ' Date.MinValue marks an open-ended employment; one that ended before the 1st of the
            ' processed month yields 0 without any query.
            If Not (
                    in_PracPomer.Koniec = Date.MinValue OrElse in_PracPomer.Koniec >= New Date(Rok, Mesiac, 1)
                    ) Then
                Return 0
            End If

            ' Wrapping the type in pipes forces whole-token matches, so "ZECDN" matches only the
            ' ZECDN entry and not the inside of ZECDNDP.
            If "|ZECDN|ZECDNDP|ZECDNNPDPPVN|ZECDNSDP|".Contains(String.Format("|{0}|", in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP)) Then


                Dim TMPPriemerNaNahradu As Decimal = in_PracPomer.Parametre.UvazokHodinZP * 4.348
                Dim TMP2PriemerNaNahradu As Decimal = TMPPriemerNaNahradu * in_PamMzdyVypocet.PriemerNaNahradu
                ' Example: 40 contracted hours × 4.348 = 173.92, × PriemerNaNahradu 10 = 1739.2, /
                ' 30.4167 ≈ 57.179115. Int of ×10000 then /10000 floors that to 57.1791.
                DennyVymeriavaciZaklad = Int(TMP2PriemerNaNahradu / 30.4167 * 10000) / 10000

            Else

                ' 1 obdobie do 31.12.2018

                Dim KDP As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.PocetDniNemocenskehoPoistenia))), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And NpOdvodZamestnanec>? ", in_PracPomer.Oid, Rok - 1, 0)))
                ' Both sums cover only the previous year's records of this employment where the
                ' employee contribution NpOdvodZamestnanec is above 0.
                Dim VZD As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec))), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And NpOdvodZamestnanec>? ", in_PracPomer.Oid, Rok - 1, 0)))

                ' Positive values already on the calculation (days minus excluded days, and the
                ' base) replace the previous-year sums from the database.
                If in_PamMzdyVypocet.KalendarneDniCelkom2 > 0 Then
                    KDP = in_PamMzdyVypocet.KalendarneDniCelkom2 - in_PamMzdyVypocet.VyluceneKalendarneDni2
                End If

                If in_PamMzdyVypocet.VymeriavaciZaklad2 > 0 Then
                    VZD = in_PamMzdyVypocet.VymeriavaciZaklad2
                End If

                ' 2 obdobie od 1.1.2019
                Dim KDPDoPN As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.PocetDniNemocenskehoPoistenia))), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac<? And NpOdvodZamestnanec>? ", in_PracPomer.Oid, Rok, Mesiac, 0)))
                ' Same sums for the current year, limited to months before Mesiac.
                Dim VZDDoPN As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec))), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac<? And NpOdvodZamestnanec>? ", in_PracPomer.Oid, Rok, Mesiac, 0)))

                ' Previous-year data alone is used when it has at least 90 days or the employment
                ' began before 1 January of the previous year; otherwise current-year months are
                ' added.
                If KDP >= 90 OrElse in_PracPomer.Zaciatok < New Date(Rok - 1, 1, 1) Then
                    ' For Rok 2015, employments starting after 1.1.2014 combine both periods;
                    ' older ones use the previous year only and divide by KDP without a zero
                    ' check.
                    If Rok = 2015 Then
                        If in_PracPomer.Zaciatok > New Date(2014, 1, 1) Then
                            'oprava 1000eur
                            DennyVymeriavaciZaklad = Int((VZD + VZDDoPN) / (KDP + KDPDoPN) * 10000) / 10000
                        Else
                            'oprava 1000eur
                            DennyVymeriavaciZaklad = Int(VZD / KDP * 10000) / 10000
                        End If
                    Else
                        ' Divisor 0 (no insured days) gives 0 here, which the fallbacks below then
                        ' replace.
                        If in_PracPomer.Zaciatok < New Date(Rok - 1, 1, 1) Then
                            'nastup pred rokom 2015 a predtym vystupoval z prac. pom. v roku 2015
                            If KDP <> 0 Then 'AK LEN NASTUPIL DATUMOM ALE NEODPRACOVAL NI TAK HO NEZARATAVA DO PRIEMERU ZaZP
                                DennyVymeriavaciZaklad = Int((VZD) / (KDP) * 10000) / 10000
                            Else
                                DennyVymeriavaciZaklad = 0
                            End If
                        Else
                            ' Combined divisor of 0 again yields 0 so the fallbacks apply.
                            If (KDP + KDPDoPN) <> 0 Then 'AK LEN NASTUPIL DATUMOM ALE NEODPRACOVAL NI TAK HO NEZARATAVA DO PRIEMERU ZaZP
                                DennyVymeriavaciZaklad = Int((VZD + VZDDoPN) / (KDP + KDPDoPN) * 10000) / 10000
                            Else
                                DennyVymeriavaciZaklad = 0
                            End If
                        End If
                    End If
                Else
                    ' With fewer than 90 previous-year days, 90 days across both periods still
                    ' uses the plain combined ratio.
                    If KDP + KDPDoPN >= 90 Then
                        'oprava 1000eur
                        DennyVymeriavaciZaklad = Int((VZD + VZDDoPN) / (KDP + KDPDoPN) * 10000) / 10000
                    Else

                        'ak KDP + KDPDoPN + aktualne kalendarne dni do PN<90dni  ////-> vzorec: dzv = (VZD + VZDZZP + (VZDa / DniZaMesiacAktualne) * DniDoPN) / (KDP + KDPDoPN + AktKalendarneDniDoPN)

                        Dim DennyVymeriavaciZakladVpN As Decimal = 0
                        DennyVymeriavaciZakladVpN = 0

                        Dim AktKalendarneDniDoPN As Decimal = in_PamMzdyVypocet.KalendarneDniDoPN
                        Dim AktOdpracovaneHodiny As Decimal = in_PamMzdyVypocet.OdpracovaneHodDoPN

                        ' The month's fund hours: holiday compensation, worked hours, vacation
                        ' hours and the Paragraf hours written by DniDoPN.
                        Dim AktPocetFondHod As Decimal = in_PamMzdyVypocet.PocetHodNahrZaSviatok +
                            in_PamMzdyVypocet.OdpracovaneHodiny +
                            in_PamMzdyVypocet.PocetHodinDovolenka +
                            in_PamMzdyVypocet.Paragraf

                        ' výpočet VZa
                        DennyVymeriavaciZakladVpN = in_PamMzdyVypocet.VymeriavaciZakladNPZamestnanec
                        ' Prorates the current month's base by hours before the absence. Example:
                        ' base 1200, fund 160 h and 80 h before the absence give 600. With a zero
                        ' fund the whole monthly base is kept.
                        If AktPocetFondHod <> 0 Then
                            DennyVymeriavaciZakladVpN = (in_PamMzdyVypocet.VymeriavaciZakladNPZamestnanec) / AktPocetFondHod * AktOdpracovaneHodiny
                        End If
                        '/ výpočet VZa

                        If KDP + KDPDoPN + AktKalendarneDniDoPN >= 90 Then
                            'oprava 1000eur
                            DennyVymeriavaciZaklad = Int((VZD + VZDDoPN) / (KDP + KDPDoPN) * 10000) / 10000
                        Else


                            ' Only this branch records the current month's partial base and days;
                            ' the other branches leave AktDVZ_VZ and AktDVZ_Dni untouched.
                            in_PamMzdyVypocet.AktDVZ_VZ = DennyVymeriavaciZakladVpN
                            in_PamMzdyVypocet.AktDVZ_Dni = AktKalendarneDniDoPN
                            If (KDP + KDPDoPN + AktKalendarneDniDoPN) <> 0 Then
                                'oprava 1000eur
                                DennyVymeriavaciZaklad = Int((VZD + VZDDoPN + DennyVymeriavaciZakladVpN) / (KDP + KDPDoPN + AktKalendarneDniDoPN) * 10000) / 10000
                            Else
                                DennyVymeriavaciZaklad = 0
                            End If
                        End If
                    End If
                End If

                ' A zero result falls back first to PravdepodobnyDVZ, then to TarifnaMzda divided
                ' by the days of the month.
                If DennyVymeriavaciZaklad = 0 Then DennyVymeriavaciZaklad = in_PamMzdyVypocet.PravdepodobnyDVZ
                If DennyVymeriavaciZaklad = 0 AndAlso TarifnaMzda <> 0 Then
                    ' Math.Round on Decimal rounds halves to even; for example, 930 over 31 days
                    ' gives 30.
                    DennyVymeriavaciZaklad = Math.Round(TarifnaMzda / lPoslednyDenVMesiaci.Day, 4)
                End If

            End If ' end - Zamestnanci

            ' The cap applies to both the listed-type formula and the history-based result.
            If DennyVymeriavaciZaklad > PamNastaveniaGlobal.MaximalnyDVZ Then
                DennyVymeriavaciZaklad = PamNastaveniaGlobal.MaximalnyDVZ
            End If

            Return DennyVymeriavaciZaklad
        End Function


        ''' <summary>
        ''' Walks the employment's days of the month and finds the first day with hours in any of
        ''' five absence rows. It counts the calendar days before that day and the hours worked up
        ''' to it, and writes KalendarneDniDoPN, OdpracovaneHodDoPN and Paragraf.
        ''' </summary>
        Private Sub DniDoPN(in_PracPomer As tPamPracovnyPomer, in_PamCas As Decimal()(), ByRef in_PamMzdyVypocet As PamMzdyVypocet)
            Dim DniOdP As Integer = 0

            Dim OdRC As Integer = 1

            Dim HodPV_P As Decimal = 0

            Dim HodDovol_P As Decimal = 0
            Dim KalendarneDniDoPN As Decimal = 0
            Dim HodPP_P As Decimal = 0
            ' An employment starting later in the month begins the walk at its start day;
            ' otherwise at day 1.
            If in_PracPomer.Zaciatok > New Date(Rok, Mesiac, 1) Then OdRC = in_PracPomer.Zaciatok.Day

            Dim zDoRC As Integer = PocetKalendarnychDni
            ' An end inside the month stops the walk at that day; Date.MinValue means no end.
            If in_PracPomer.Koniec > Date.MinValue AndAlso (in_PracPomer.Koniec < New Date(Rok, Mesiac, PocetKalendarnychDni)) Then
                zDoRC = in_PracPomer.Koniec.Day
            End If
            Dim bolInt As Boolean = False

            For D As Integer = OdRC To zDoRC
                ' Any positive hours in these rows mark the day as an absence day; only the first
                ' such day is recorded in DniOdP.
                If in_PamCas(3)(D) +
                    in_PamCas(PamCas_NemocBezNP)(D) +
                    in_PamCas(PamCas_NemocKratenieNP)(D) +
                    in_PamCas(7)(D) +
                    in_PamCas(6)(D) > 0 Then
                    If DniOdP = 0 Then
                        DniOdP = D
                        ' The leave and vacation hours collected on the days before the absence
                        ' are added once, so OdpracovaneHodDoPN includes them.
                        HodPP_P = HodPP_P + HodPV_P + HodDovol_P
                        bolInt = True
                    End If
                End If

                ' Runs only before the first absence day, since DniOdP is already set on that day.
                ' Example: absence from day 10 of a full month gives 9 calendar days.
                If DniOdP = 0 Then
                    ' Days flagged in the Nepritomny row still count as calendar days but add no
                    ' row-0 hours.
                    If in_PamCas(PamCas_Nepritomny)(D) = 0 Then
                        HodPP_P = HodPP_P + in_PamCas(0)(D)
                    End If
                    KalendarneDniDoPN = KalendarneDniDoPN + 1
                End If

                ' These leave rows accumulate over the whole walked range, including days after
                ' the absence starts; the full total becomes Paragraf.
                HodPV_P = HodPV_P + in_PamCas(PamCas_PracovneVolnoSnahradou)(D)
                HodPV_P = HodPV_P + in_PamCas(PamCas_PVsNahradouNesledovane)(D)
                HodPV_P = HodPV_P + in_PamCas(PamCas_PVodboryAzamestnaneckaRada)(D) 'odboj . pracovné vo¾no
                HodPV_P = HodPV_P + in_PamCas(PamCas_SprevadzanieClenaRodiny)(D) 'Sprevádzanie èlena rodiny
                HodPV_P = HodPV_P + in_PamCas(PamCas_SkolskeVolno)(D)

                HodDovol_P = HodDovol_P + in_PamCas(PamCas_RiadnaDovolenka)(D)
            Next

            in_PamMzdyVypocet.KalendarneDniDoPN = KalendarneDniDoPN

            ' Without any absence day, all worked, leave and vacation hours of the range are
            ' reported.
            If bolInt Then
                in_PamMzdyVypocet.OdpracovaneHodDoPN = HodPP_P
            Else
                in_PamMzdyVypocet.OdpracovaneHodDoPN = HodPP_P + HodPV_P + HodDovol_P
            End If

            in_PamMzdyVypocet.Paragraf = HodPV_P

        End Sub


        'zvyšovanie platu
        Private Function VypocitajPravdepodobnyPriemerNaNahradu(in_PracPomer As tPamPracovnyPomer, in_PlanovanyDennyFond As Decimal) As Decimal

            Dim JMNDval As Decimal = 0
            Dim ZvysenieTarDval As Decimal = 0

            ' Splits the month's items whose wage item averages monthly into hourly-rate ones,
            ' summed to JMNDval, and the rest, summed to ZvysenieTarDval.
            Dim in_PamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

            Dim PPP As List(Of PamMzdyVypocetPolozky) = in_PamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) _
                        x.Rok = Rok And
                        x.Mesiac = Mesiac And
                        x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne And
                        x.HodinovaSadzba = True)

            JMNDval = PPP.Sum(Function(c) c.Zaklad)

            Dim IVB As List(Of PamMzdyVypocetPolozky) = in_PamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) _
                         x.Rok = Rok And
                         x.Mesiac = Mesiac And
                         x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne And
                         x.HodinovaSadzba = False)

            ZvysenieTarDval = IVB.Sum(Function(c) c.Zaklad)

            If in_PlanovanyDennyFond > 0 Then
                ' Example: monthly items 1087 / 21.74 = 50, / planned daily fund 8 = 6.25, plus
                ' hourly 5 gives 11.25. A fund of 0 or less returns 0.
                Return Math.Round(((ZvysenieTarDval / 21.74) / in_PlanovanyDennyFond) + JMNDval, 4, MidpointRounding.AwayFromZero)
            End If
            Return 0
        End Function

        ''' <summary>
        ''' Steps in_Kvartal and in_Rok by in_zmena. Values outside -1..1 return without changes,
        ''' and 0 leaves the quarter as is.
        ''' </summary>
        Public Sub DalsiKvartal(ByRef in_Kvartal As Integer, ByRef in_Rok As Integer, Optional in_zmena As Integer = 1, Optional ByRef in_mesiacOd As Integer = -1, Optional ByRef in_mesiacDo As Integer = -1)

            ' in_Zmena: 1 - další kvartál, -1 - predešlý kvartál

            If in_zmena < -1 Or in_zmena > 1 Then Exit Sub

            in_Kvartal = in_Kvartal + in_zmena

            ' Wraps across years: quarter 4 + 1 becomes quarter 1 of the next year, and quarter 1
            ' − 1 becomes quarter 4 of the previous year.
            If in_Kvartal > 4 Then
                in_Kvartal = 1
                in_Rok = in_Rok + 1
            ElseIf in_Kvartal = 0 Then
                in_Kvartal = 4
                in_Rok = in_Rok - 1
            End If

            ' The month outputs are written only when the caller passed something other than -1.
            ' Example: quarter 2 gives 3 and 7, the months just outside April–June.
            If in_mesiacOd <> -1 Then in_mesiacOd = (in_Kvartal - 1) * 3
            If in_mesiacDo <> -1 Then in_mesiacDo = (in_Kvartal - 1) * 3 + 4

        End Sub

        ''' <summary>
        ''' Counts only days of Rok/Mesiac in [DatumOd, DatumDo), banding each by its position from
        ''' DatumOd: 1–3, 4–90, then later days.
        ''' </summary>
        Private Sub RozdelDatumyDoItervalov90(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal)
            Dim DatumAC As Date = DatumOd
            Dim MesiacZmena As Integer = 0

            Do3Dni = 0
            Od4az10Dni = 0
            Od11Dni = 0

            While DatumAC < DatumDo
                MesiacZmena = MesiacZmena + 1
                ' The position counter also advances on days outside the month. A span starting 2
                ' days before the month puts the 1st at position 3 (band one) and the 2nd–88th in
                ' band two.
                If MesiacZmena <= 3 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Do3Dni = Do3Dni + 1
                ElseIf MesiacZmena <= 90 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od4az10Dni = Od4az10Dni + 1
                ElseIf DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od11Dni = Od11Dni + 1
                End If
                DatumAC = DatumAC.AddDays(1)
            End While
        End Sub

        ''' <summary>
        ''' Same banding as the 90-day variant with the middle band ending at position 14.
        ''' </summary>
        Private Sub RozdelDatumyDoItervalov14(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal)
            Dim DatumAC As Date = DatumOd
            Dim MesiacZmena As Integer = 0

            Do3Dni = 0
            Od4az10Dni = 0
            Od11Dni = 0

            While DatumAC < DatumDo
                MesiacZmena = MesiacZmena + 1
                If MesiacZmena <= 3 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Do3Dni = Do3Dni + 1
                ElseIf MesiacZmena <= 14 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od4az10Dni = Od4az10Dni + 1
                ElseIf DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od11Dni = Od11Dni + 1
                End If
                DatumAC = DatumAC.AddDays(1)
            End While
        End Sub

        ''' <summary>
        ''' Default banding: positions 1–3, 4–10 and 11 onwards.
        ''' </summary>
        Private Sub RozdelDatumyDoItervalov(DatumOd As Date, DatumDo As Date, ByRef Do3Dni As Decimal, ByRef Od4az10Dni As Decimal, ByRef Od11Dni As Decimal)
            Dim DatumAC As Date = DatumOd
            Dim MesiacZmena As Integer = 0

            Do3Dni = 0
            Od4az10Dni = 0
            Od11Dni = 0

            While DatumAC < DatumDo
                MesiacZmena = MesiacZmena + 1
                If MesiacZmena <= 3 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Do3Dni = Do3Dni + 1
                ElseIf MesiacZmena <= 10 AndAlso DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od4az10Dni = Od4az10Dni + 1
                ElseIf DatumAC.Month = Mesiac AndAlso DatumAC.Year = Rok Then
                    Od11Dni = Od11Dni + 1
                End If
                DatumAC = DatumAC.AddDays(1)
            End While
        End Sub

        ''' <summary>
        ''' Looks up the record stored for the same employment, absence kind and start date DniOd.
        ''' It returns its DennyVZ, or 0 when no record matches.
        ''' </summary>
        Private Function DajPovodnyDVZ(in_PracPomer As tPamPracovnyPomer, in_Nepritomnost As enumDruhNepritomnosti, in_od As DateTime) As Decimal
            Dim PamNemocVypocet As tPamNemocVypocet =
                 in_PracPomer.Session.FindObject(Of tPamNemocVypocet)(
                    CriteriaOperator.Parse(
                        String.Format("{0}=? And {1}=? And {2}=?",
                                      NameOf(tPamNemocVypocet.PracovnyPomer), NameOf(tPamNemocVypocet.DruhNepritomnosti), NameOf(tPamNemocVypocet.DniOd)),
                                    in_PracPomer, in_Nepritomnost, in_od))

            If PamNemocVypocet IsNot Nothing Then
                Return PamNemocVypocet.DennyVZ
            End If
            Return 0
        End Function

        ''' <summary>
        ''' Moves every day into the last band. Example: 3, 7, 5 becomes 0, 0, 15.
        ''' </summary>
        Private Sub NulujDniDo10(ByRef do3Dni As Decimal, ByRef od4Az10Dni As Decimal, ByRef od11Dni As Decimal)
            od11Dni += (od4Az10Dni + do3Dni)
            od4Az10Dni = 0
            do3Dni = 0
        End Sub

        ''' <summary>
        ''' Clamps one absence to the processed month (and the employment end) and bands its days.
        ''' For Ošetrovné90d it first totals earlier absences of that kind this year into
        ''' Osetrovne90DniMinuleObdobie. It then appends a PamNemocVypocet entry for the employment.
        ''' </summary>
        Private Sub PripocitajKalendarneDni(in_OidNepritomnost As Guid,
                                            ByRef in_PamNemocVypocetCollectionSun As List(Of tPamNemocVypocet),
                                            in_PracPomer As tPamPracovnyPomer,
                                            in_Nepritomnost As enumDruhNepritomnosti,
                                            in_od As Date,
                                            in_do As Date,
                                            ByRef Do3Dni As Decimal,
                                            ByRef Od4az10Dni As Decimal,
                                            ByRef Od11Dni As Decimal)

            Dim povodnyDVZ As Decimal = 0

            'tPamNepritomnost
            If in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné90d Then
                ' The total is reset on each call, so it reflects only the absence passed in.
                Osetrovne90DniMinuleObdobie = 0

                Dim DatumOdAktualnej As Date = EditUOW.FindObject(Of tPamNepritomnost)(
                    CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamNepritomnost.Oid)), in_OidNepritomnost)).ObdobieOd

                ' Earlier Ošetrovné90d absences of this employment, excluding the current one,
                ' that started before it and start or end on or after PrvyDenVroku, oldest first.
                Dim NepritomnostiCollection As New XPCollectionSun(Of tPamNepritomnost)(EditUOW,
                    CriteriaOperator.Parse(String.Format("{0}=? And 
                                                          {1}<>? And 
                                                          {2}=? And 
                                                          {3}<? And 
                                                          ({4}>=? Or {5}>=?)",
                                                         NameOf(tPamNepritomnost.PracPomer), NameOf(tPamNepritomnost.Oid), NameOf(tPamNepritomnost.DruhNepritomnosti),
                                                         NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo)),
                                           in_PracPomer.Oid, in_OidNepritomnost, enumDruhNepritomnosti.Ošetrovné90d, DatumOdAktualnej, PrvyDenVroku, PrvyDenVroku),
                    New SortProperty() {New SortProperty(String.Format("{0}", NameOf(tPamNepritomnost.ObdobieOd)), SortingDirection.Ascending)})

                If NepritomnostiCollection.Count > 0 Then
                    For Each Nepritomnost As tPamNepritomnost In NepritomnostiCollection
                        ' Absences still open (no ObdobieDo) add nothing.
                        If Nepritomnost.ObdobieDo = Date.MinValue Then
                        Else
                            ' Days before the first day of the year are cut off; the count is
                            ' inclusive, so 1.–5. January adds 5.
                            Dim DatumOd As Date = If(Nepritomnost.ObdobieOd < PrvyDenVroku, PrvyDenVroku, Nepritomnost.ObdobieOd)
                            Dim DatumDo As Date = Nepritomnost.ObdobieDo
                            If DatumDo < PrvyDenVroku Then
                                Continue For
                            End If
                            If DatumDo < DatumOd Then
                                Continue For
                            End If
                            Osetrovne90DniMinuleObdobie += DateDiff(DateInterval.Day, DatumOd, DatumDo) + 1
                        End If
                    Next
                End If
            End If

            Dim DatPamNepritOd As Date = in_od
            Dim DatPamNepritDo As Date = in_do

            Dim DatMesiacOd As Date = New Date(Rok, Mesiac, 1)
            Dim DatMesiacDo As Date = New Date(Rok, Mesiac, PocetKalendarnychDni)

            ' An employment ending inside the month moves the month end to that date.
            If in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec < DatMesiacDo Then
                DatMesiacDo = in_PracPomer.Koniec
            End If

            ' DatPNdo is an exclusive end: the day after in_do, or the day after the month end
            ' when the absence is open or runs past it.
            Dim DatPNdo As Date = in_do.AddDays(1)

            If in_do = Date.MinValue OrElse (in_do > Date.MinValue AndAlso in_do > DatMesiacDo) Then
                DatPNdo = DatMesiacDo.AddDays(1)
            End If

            ' Starts more than 12 days before the month are pulled forward to 12 days before. The
            ' banding counter then counts from that date, and DajPovodnyDVZ looks up the clamped
            ' date.
            If in_od < DatMesiacOd.AddDays(-12) Then
                in_od = DatMesiacOd.AddDays(-12)
            End If

            Dim KalendarneDniVPredPrac As Integer = IIf((DatMesiacOd - in_od).Days > 0, (DatMesiacOd - in_od).Days, 0)
            Dim KalendarneDniZaPrac As Integer = IIf((DatPNdo - DatMesiacDo).Days > 0, (DatPNdo - DatMesiacDo).Days, 0)

            Dim AktPocetKalendarnychDniPN As Integer = (DatPNdo - in_od).Days + 1 - KalendarneDniVPredPrac - KalendarneDniZaPrac

            ' The absence kind selects the middle-band length: 14 days, 90 days, or 10 for every
            ' other kind.
            Select Case in_Nepritomnost
                Case enumDruhNepritomnosti.Ošetrovné14d
                    RozdelDatumyDoItervalov14(in_od, DatPNdo, Do3Dni, Od4az10Dni, Od11Dni)
                Case enumDruhNepritomnosti.Ošetrovné90d
                    RozdelDatumyDoItervalov90(in_od, DatPNdo, Do3Dni, Od4az10Dni, Od11Dni)
                Case Else
                    RozdelDatumyDoItervalov(in_od, DatPNdo, Do3Dni, Od4az10Dni, Od11Dni)
            End Select

            If povodnyDVZ > 0 Then
                If povodnyDVZ > 90 AndAlso in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné90d Then
                    NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
                ElseIf povodnyDVZ > 14 AndAlso in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné14d Then
                    NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
                ElseIf povodnyDVZ > 10 AndAlso in_Nepritomnost <> enumDruhNepritomnosti.Ošetrovné14d AndAlso in_Nepritomnost <> enumDruhNepritomnosti.Ošetrovné90d Then
                    NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
                Else
                    If povodnyDVZ < Do3Dni Then
                        Od11Dni = Od11Dni + povodnyDVZ
                        Do3Dni = Do3Dni - povodnyDVZ
                        povodnyDVZ = 0
                    Else
                        Od11Dni = Od11Dni + Do3Dni
                        povodnyDVZ = povodnyDVZ - Do3Dni
                        Do3Dni = 0
                    End If

                    If povodnyDVZ < 0 Then povodnyDVZ = 0
                    If povodnyDVZ > 0 Then
                        Od11Dni = Od11Dni + povodnyDVZ
                        Od4az10Dni = Od4az10Dni - povodnyDVZ
                    End If
                End If
            End If

            Dim PamNemocVypocet As New PamNemocVypocet
            ' DniOd is the later of the month start and the start; the unclamped absence dates are
            ' kept separately.
            PamNemocVypocet.DniOd = IIf(in_od < DatMesiacOd, DatMesiacOd, in_od)
            PamNemocVypocet.DatPamNepritOd = DatPamNepritOd
            PamNemocVypocet.DatPamNepritDo = DatPamNepritDo

            ' An absence that began before the month continues from an earlier period and takes
            ' its earlier base from the stored record.
            If in_od < DatMesiacOd Then
                PamNemocVypocet.PokracujucaPN = True
                PamNemocVypocet.PovodnyDVZ = DajPovodnyDVZ(in_PracPomer, in_Nepritomnost, in_od)
            Else
                PamNemocVypocet.PokracujucaPN = False
                PamNemocVypocet.PovodnyDVZ = 0
            End If

            ' DniDo is the month end when the absence runs past it; an open absence (in_do =
            ' Date.MinValue) takes the month end too, because DatPNdo was moved past it.
            PamNemocVypocet.DniDo = IIf(DatPNdo > DatMesiacDo, DatMesiacDo, in_do)
            PamNemocVypocet.Do3KalDni = Do3Dni
            PamNemocVypocet.Od4do10KalDni = Od4az10Dni
            PamNemocVypocet.Od11KalDni = Od11Dni
            ' Working days are counted over the absence clipped to the month on both sides.
            PamNemocVypocet.PracovneDni = DajPocetPracDniZaObdobie(IIf(DatMesiacOd > in_od, DatMesiacOd, in_od), IIf(DatMesiacDo < in_do OrElse in_do = Date.MinValue, DatMesiacDo, in_do), in_PracPomer.Oid)
            PamNemocVypocet.DruhNepritomnosti = in_Nepritomnost

            ' The list for an employment is created on its first absence; later calls append to
            ' it.
            If Not DictPamNemocVypocet.ContainsKey(in_PracPomer.Oid) Then
                DictPamNemocVypocet.Add(in_PracPomer.Oid, New List(Of PamNemocVypocet))
            End If

            DictPamNemocVypocet(in_PracPomer.Oid).Add(PamNemocVypocet)
            PamNemocVypocet = Nothing
        End Sub

        ''' <summary>
        ''' Counts the days from in_Od.Day to in_Do.Day that have positive hours in row 0 of the
        ''' employment's DictPamCas. It relies on both dates lying in the processed month. Example:
        ''' 5th to 9th with hours on the 5th, 6th and 9th gives 3.
        ''' </summary>
        Private Function DajPocetPracDniZaObdobie(in_Od As Date, in_Do As Date, in_PracPomerOid As Guid) As Decimal

            Dim in_DlzkaMes As Date = in_Do
            If in_Do = Date.MinValue Then
                in_DlzkaMes = New Date(Rok, Mesiac, PocetKalendarnychDni).AddDays(1)
            End If

            Dim PracDni As Integer = 0
            For i As Integer = in_Od.Day To in_Do.Day
                If DictPamCas(in_PracPomerOid)(0)(i) > 0 Then PracDni = PracDni + 1
            Next

            Return PracDni
        End Function

#End Region

    End Class
End Namespace
