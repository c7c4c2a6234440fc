' Computes, for one employment and one social-insurance fund, the assessment base that the partial
' class uses for contributions, and returns it in the first ByRef argument.
' DajVymeriavaciZakladPreSP first picks a source for the base: the in-memory items in
' DictPamMzdyVypocetPolozky or the passed list, or XPO aggregate queries over stored items and
' deviations. It then adjusts the base in a fixed order: taxable competition income, the
' alternative gross-wage base, prorating for statutory employees in the guarantee fund, zeroing
' when no contributions apply, and the fund-specific deductions. It reads class state such as Rok,
' Mesiac, PushRok, PushMesiac, EditUOW, lPrvyDenVMesiaci and lPoslednyDenVMesiaci, so these must
' be set for the current period before the call. JeDatumVMedzi is a standalone inclusive
' date-range check.
#Const XtremeShowDebug_x86 = False

Imports ObneDor.Fw.Base
Imports System.Web.UI.WebControls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Deklaraciu a konstruktor"

#End Region

    ''' <summary>
    ''' Only lVZ is written back; every other ByRef argument is only read. The fund is passed twice:
    ''' the enum drives the Select Case and the proration branch, and the text is spliced into query
    ''' criteria as a property name of the wage item.
    ''' </summary>
    Private Sub DajVymeriavaciZakladPreSP(ByRef lVZ As Decimal,
                                 ByRef lNepravid As Decimal,
                                 ByRef in_PracPomer As tPamPracovnyPomer,
                                 ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet,
                                 ByVal in_FondSP As enumFondSP,
                                 ByVal in_FondSPText As String,
                                 ByRef lOdvodySK As Boolean,
                                 ByRef lOdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                 ByRef lUowRok As UnitOfWorkEcoSun,
                                 ByRef lPamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky))

        ' A positive lNepravid selects the irregular-income paths; otherwise lPravid decides
        ' between deviation sums and plain item sums.
        If lNepravid > 0 Then
            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 6 Then
                ' With mode 6 the fund is ignored, and the base is the current-period in-memory
                ' items flagged Nemocenske.
                lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
            Else
                ' This applies only to mode 2 for an employment that started before the cutoff
                ' date and has a real end date, since a default Date counts as no end.
                If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso in_PracPomer.Zaciatok < New Date(2023, 1, 1) AndAlso in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> New Date Then
                    If in_PracPomer.Koniec.Value.Month = PushMesiac And in_PracPomer.Koniec.Value.Year = PushRok AndAlso PushRok <> Rok Then
                        ' The sum has no year or month filter, so it covers every stored item of
                        ' this employment that is flagged for the fund.
                        lVZ = (DirectCast(lUowRok, Session)).Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), _
                                                                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), in_FondSPText), in_PracPomer.Oid, True))
                        ' The jump skips the per-fund Select Case, so the all-period sum is not
                        ' overwritten; the adjustments from SkipCheckFlag on still run.
                        GoTo SkipCheckFlag
                    End If
                End If

                ' Each case sums the current period's items flagged for the matching fund; an enum
                ' value with no case leaves lVZ as it came in.
                Select Case in_FondSP
                    Case enumFondSP.Nemocenské
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.Starobné
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Starobne).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.Invalidné
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Invalidne).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.VNezamestnanosti
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.VNezamestnanosti).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.Úrazové
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Urazove).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.Garančné
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Garancne).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    Case enumFondSP.RezervnýFond
                        lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.RezervnyFond).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                End Select
            End If
        ElseIf lPravid > 0 Then
            ' The filter is on month only, not year. It sums Hodnota1 of deviations whose parent
            ' wage item counts for the fund, is not gross wage, and is not the first excluded
            ' code; deviations with the second code are left out.
            lVZ = (DirectCast(lUowRok, Session)).Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"),
                                                                            CriteriaOperator.Parse(String.Format("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.{0}=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod<>? And {1}.{2}<>?", in_FondSPText, NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod)), in_PracPomer.Oid, Mesiac, True, False, "M2_991", "18702"))
            ' Deviations whose parent carries that first code are added as Hodnota1 times Hodnota2
            ' rather than Hodnota1 alone, so the two queries split the items between them without
            ' overlap.
            lVZ += CDec((DirectCast(lUowRok, Session)).Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1*Hodnota2)"),
                                                                             CriteriaOperator.Parse(String.Format("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.{0}=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod=? And {1}.{2}<>?", in_FondSPText, NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod)), in_PracPomer.Oid, Mesiac, True, False, "M2_991", "18702")))
        Else
            ' When the period being pushed is the current one, the caller's list already holds the
            ' fresh items, so the store is not queried.
            If PushMesiac = Mesiac AndAlso PushRok = Rok Then
                ' Only items flagged Nemocenske are summed here, whatever fund was requested.
                lVZ = lPamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
            Else
                ' Other periods are read from the store, filtered by year, month and the fund flag
                ' named by in_FondSPText.
                lVZ = (DirectCast(lUowRok, Session)).Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), _
                                                                                         CriteriaOperator.Parse(String.Format("PracovnyPomer.Oid=? And Rok=? and Mesiac=? And MzdovaPolozka.{0}=?", in_FondSPText), in_PracPomer.Oid, Rok, Mesiac, True))
            End If
        End If

' Both the normal flow and the GoTo land here, so every path gets the adjustments below.
SkipCheckFlag:
        lVZ += in_PamMzdyVypocetAktual.ZamesSutazZdanena

        'ziskavanie alternativneho vymeriavacieho zakladu
        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > 2 AndAlso in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem < 6 Then
            ' For modes 3 to 5, gross wage from every stored payroll record of this employment is
            ' added, read through EditUOW rather than lUowRok and with no period filter.
            lVZ += CDec((DirectCast(EditUOW, Session)).Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.HrubaMzda))),
                                                                              CriteriaOperator.Parse("PracPomer.Oid=?", in_PracPomer.Oid)))
            ' The current record's gross wage is a fallback used only when the base is still zero
            ' after that sum.
            If lVZ = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda <> 0 Then lVZ += in_PamMzdyVypocetAktual.HrubaMzda
        End If

        ' Proration applies only to the guarantee fund and only to employees flagged as statutory.
        If in_PracPomer.Zamestnanec.PamKmenParametre.ZamestnanecStatutar50perc AndAlso in_FondSP = enumFondSP.Garančné Then
            'kontrola zda sa jedna o statutarneho zamestnanca
            If in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 = Nothing AndAlso in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = Nothing Then
                ' With the flag set but neither date filled in, the whole month is treated as
                ' statutory and the base is zero.
                lVZ = 0
            ElseIf in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 < lPrvyDenVMesiaci AndAlso (in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 > lPoslednyDenVMesiaci OrElse in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = Nothing) Then
                'kontrola zci dátum do môže byt nastavaný ale funkčný až od daného obdobia
                lVZ = 0
            ElseIf JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50) AndAlso (in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 > lPoslednyDenVMesiaci OrElse in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = Nothing) Then
                'potrebujem zistit ci v danom rozvrhu pracovnych dni bol vylucny statusom
                'logika rovnaka ako pri skraťovaní fondu chrany z dôvodu nároku bolo urobene tam dat sem kontorlu v pripade ze v rozvrhu bolo dany status statutarny pracovnik
                'napriklad datum statutar od=1.1.2020, jeho pp bol od 15.2.2024 nie je mozne ho za mesiac 2024 potratit
                Dim intVacej As Integer = in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50.Day - 1
                ' The employment started in this month and runs to its end or has no end. The
                ' status start is then compared with the employment start.
                If (in_PracPomer.Zamestnanec.PamKmenParametre.ZamestnanecStatutar50perc AndAlso
                    (in_PracPomer.Zaciatok.Year = Rok AndAlso in_PracPomer.Zaciatok.Month = Mesiac AndAlso (in_PracPomer.Koniec Is Nothing OrElse (in_PracPomer.Koniec = New Date OrElse in_PracPomer.Koniec >= lPoslednyDenVMesiaci)))
                    ) Then
                    ' Example for a 30-day month with the employment starting on the 5th: 30 - 5 +
                    ' 1 = 26 days.
                    Dim intSkrateny As Integer = lPoslednyDenVMesiaci.Day - in_PracPomer.Zaciatok.Day + 1 'strata fond od zacatku pp do konca mesiaca
                    ' With the status starting on the 11th: 30 - 11 + 1 = 20 days under statutory
                    ' status.
                    intVacej = lPoslednyDenVMesiaci.Day - CInt(in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50.Day) + 1 'mesiac od aktualneho mesiaca kde je uvedený dátum statutar od 
                    ' 26 - 20 = 6 days of the employment fell before the status began.
                    intVacej = intSkrateny - intVacej 'rozdielove obdobie cez ktore bol statutar, aby sa zatial odpočítalo
                    ' The base is scaled by 6/26 and truncated down to cents; 1300 becomes 300.00.
                    lVZ = Math.Floor((lVZ / intSkrateny) * intVacej * 100) / 100
                ElseIf in_PracPomer.Zamestnanec.PamKmenParametre.ZamestnanecStatutar50perc AndAlso in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> New Date Then
                    If in_PracPomer.Zaciatok < lPrvyDenVMesiaci Then
                        ' For an employment that began in an earlier month, the divisor is the
                        ' month's last day number minus the start's day number.
                        lVZ = Math.Floor((lVZ / (lPoslednyDenVMesiaci.Day - in_PracPomer.Zaciatok.Day) * intVacej * 100)) / 100
                    Else
                        lVZ = Math.Floor((lVZ / lPoslednyDenVMesiaci.Day * intVacej * 100)) / 100
                    End If
                Else
                    ' Here the daily amount is truncated to cents before the multiplication. For
                    ' example, 1000 over 30 days with intVacej 10 gives 33.33 × 10 = 333.30.
                    lVZ = Math.Floor((lVZ / lPoslednyDenVMesiaci.Day * 100)) / 100 * intVacej
                End If
            Else
                ' The status began before this month, the status end and the employment end both
                ' fall in the current period, and the employment began no later than the first
                ' day.
                If in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 < lPrvyDenVMesiaci AndAlso JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50) AndAlso JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, If(IsNothing(in_PracPomer.Koniec), Nothing, in_PracPomer.Koniec.Value)) AndAlso in_PracPomer.Zaciatok <= lPrvyDenVMesiaci Then
                    ' This local shadows nothing outside the branch; each branch below declares
                    ' its own day count.
                    Dim intVacej As Integer = 0
                    If in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = Nothing OrElse (in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 > If(in_PracPomer.Koniec Is Nothing, Nothing, in_PracPomer.Koniec.Value)) Then
                        ' DateDiff counts days after the status end up to the last day, excluding
                        ' the end day itself.
                        intVacej = DateDiff(DateInterval.Day, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50, lPoslednyDenVMesiaci)
                    Else
                        If in_PracPomer.Koniec IsNot Nothing Then
                            ' Counts only day-of-month numbers, so both dates are assumed to lie
                            ' in the current month.
                            intVacej = CInt(in_PracPomer.Koniec.Value.Day - in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50.Day)
                        Else 'ošetrenie ak isto stipendium zakončí v mesiaci nastavenia dátumu zamestanec do
                            intVacej = CInt(lPoslednyDenVMesiaci.Day - in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50.Day)
                        End If
                    End If
                    If in_PracPomer.Koniec IsNot Nothing Then
                        ' When the employment ends, the base is divided by the end day number
                        ' rather than the month length.
                        lVZ = Math.Floor((lVZ / in_PracPomer.Koniec.Value.Day * intVacej * 100)) / 100
                    Else
                        lVZ = Math.Floor((lVZ / lPoslednyDenVMesiaci.Day * intVacej * 100)) / 100
                    End If
                ElseIf in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 < lPrvyDenVMesiaci AndAlso JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50) Then
                    ' Example: status ends on the 20th of a 30-day month, giving 10 days; the base
                    ' is scaled by 10/30.
                    Dim intVacej As Integer = CInt(DateDiff(DateInterval.Day, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50, lPoslednyDenVMesiaci))
                    lVZ = Math.Floor((lVZ / lPoslednyDenVMesiaci.Day * intVacej * 100)) / 100
                ElseIf JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50) AndAlso JeDatumVAktualnomObdobi(EditUOW.AplikaciaDataEcoSun.ROT, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50) Then
                    ' With both status dates in the period, the count is inclusive: the 5th to the
                    ' 14th gives 10 days.
                    Dim intVacej As Integer = CInt(DateDiff(DateInterval.Day, in_PracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50, in_PracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50)) + 1
                    lVZ = Math.Floor((lVZ / lPoslednyDenVMesiaci.Day * intVacej * 100)) / 100
                End If
            End If
        End If

        'oprava chyby  pri organizaciach ktorej dlznici nemaju povinnost odvadzat skupinove odvody a tiez nemaju vypocitane odvody zamestnanca
        '=>  9.2.2023 neznamena to , ze pracovnik neodvadza odvody skup a neodvadza ani odvody  aj tak ho treba poistut
        If (Not lOdvodySK AndAlso lOdvodyDoSocPoistovne.NpOdvodZamestnanec = 0) And lOdvodyDoSocPoistovne.NpOdvodZamestnavatel = 0 Then
            ' The base is zeroed only when group contributions are off and both the employee and
            ' employer contributions are zero.
            lVZ = 0
        End If

        'odpočítanie položky ako rozdiel cez triedu ktory velkostne znizuje VZ pracovnikovi živnostnikovi okrem statutarov ...
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDVSP" AndAlso (in_FondSP = enumFondSP.Starobné OrElse in_FondSP = enumFondSP.VNezamestnanosti) Then
            ' The fixed deduction applies only to that employee type code and only to the two
            ' named funds, and the result is floored at zero.
            lVZ = lVZ - OdpocitatelnaPolozkaVSP
            If lVZ < 0 Then
                lVZ = 0
            End If
        End If
        'odpocitanie pre trenerov => tato moznost je kvoli tomu aby sa hodnota oop(op) po vypocte odpocitala presne nie je to robene kvoli uspore ale aby sedeli vypocty
        If in_PracPomer.TrenerRFO AndAlso Not "Garancne,Urazove".Contains(in_FondSPText) Then
            lVZ = lVZ - OOP_trener
            ' As above, the base never goes negative after a deduction.
            If lVZ < 0 Then lVZ = 0
        End If
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive and times of day are compared as well, so a date at the end bound
    ''' but later in the day falls outside the range.
    ''' </summary>
    Public Function JeDatumVMedzi(ByVal testovanyDatum As Date, ByVal zaciatok As Date, ByVal koniec As Date) As Boolean
        Return testovanyDatum >= zaciatok AndAlso testovanyDatum <= koniec
    End Function

End Class
