' Computes parts of one employment relationship's monthly payroll: a minimum-wage floor check that
' adds a top-up item when pay falls short, a payout of remaining leave, a count of planned working
' days or hours from a planning calendar, and an hourly rate for overtime budgeting. The methods
' read and update shared run state: DictPamMzdyVypocet, keyed by employee Oid and then by
' relationship Oid; DictPamMzdyVypocetPolozky, keyed by relationship Oid; and Rok, Mesiac,
' ErrorMessage and ErrorCode. KontrolaMinimalnejMzdy relies on DajKalendarnyPocetPracDniZaMesiac
' for the month's working days. Problems are reported through ZapisOznameniaPriVypocte and a
' negative ErrorCode, not by throwing.
Imports System.Math
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class VypocetMzdy
    Implements IDisposable

    ' premenne s pamatovymi tabulkami


    Private Const MaxDBdo15 As Decimal = 70
    Private Const MaxDBod15 As Decimal = 40

    ''' <summary>
    ''' Works out the minimum pay owed for the hours or days worked, branching on the kind of
    ''' relationship. It then sums the month's items flagged MinimalnaMzda and, if the shortfall is
    ''' more than a cent, adds an M179 top-up item and raises HrubaMzda by the same amount.
    ''' </summary>
    Private Sub KontrolaMinimalnejMzdy(in_PracovnyPomer As tPamPracovnyPomer)
        Dim PamMzdyVypocet = DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid)(in_PracovnyPomer.Oid)
        Dim PamMzdyVypocetPolozky = DictPamMzdyVypocetPolozky(in_PracovnyPomer.Oid)


        Dim HrubaMzdaMinimalHodinova As Decimal = 0

        Dim SadzbaMinimalnaHodinova = MinimalnaHodinovaSadzba(in_PracovnyPomer, False, False)
        ' The fourth argument is weekly hours divided by 5 (40 gives 8). Because lVratitHodiny is
        ' left False, the call returns a day count and this value does not change the result.
        Dim KalendarnyPocetPracovnychDniZaMesiac = DajKalendarnyPocetPracDniZaMesiac(in_PracovnyPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), in_PracovnyPomer.Parametre.UvazokHodin / 5)

        ' Full-month minimum is (working days − Sviatky) × PlanovanyDennyFond × hourly minimum
        ' rate. Adding 0.004999999 before rounding pushes any fraction of a cent up: 123.4512
        ' becomes 123.46, while an exact 800.00 stays 800.00.
        Dim tCiastkaMinimalnaMzdaMes As Decimal = Round((KalendarnyPocetPracovnychDniZaMesiac - Sviatky) * PamMzdyVypocet.PlanovanyDennyFond * SadzbaMinimalnaHodinova + 0.004999999, 2, MidpointRounding.AwayFromZero)

        If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then

            If in_PracovnyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný Then
                ' Hourly-paid vocational training earns half the hourly minimum rate, e.g. 5.00 /
                ' 2 × 80 h = 200.00.
                HrubaMzdaMinimalHodinova = Round(SadzbaMinimalnaHodinova / 2 * PamMzdyVypocet.OdpracovaneHodiny + 0.004999999, 2, MidpointRounding.AwayFromZero)
            Else
                ' Otherwise half the monthly minimum is spread over working days × 8 hours, e.g.
                ' 800 / 2 / (20 × 8) = 2.50 per hour × 80 h = 200.00.
                HrubaMzdaMinimalHodinova = Round(((PamNastaveniaGlobal.MinimalnaMzda / 2) / (KalendarnyPocetPracovnychDniZaMesiac * 8)) * PamMzdyVypocet.OdpracovaneHodiny + 0.004999999, 2, MidpointRounding.AwayFromZero)
            End If

        Else
            ' Matches on the text of the enum member's name, so renaming an enum value changes
            ' which relationships take this branch.
            If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru.ToString.Contains("ohod") Then
                'kontrola len pre hodinovo odmenovanych kumulacka - ak mal Hodinovo odm a nebol jeden z predoslich - (rizenie, vyucba) 
                If in_PracovnyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný Then  ' dohoda je mesacna
                    Dim DniVmesiaciPracovne = DajKalendarnyPocetPracDniZaMesiac(in_PracovnyPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), PamMzdyVypocet.PlanovanyDennyFond)
                    'nove 23.3.2018 15:50 hodiny treba brat 
                    tCiastkaMinimalnaMzdaMes = Ceiling(OdpracovaneHodiny * SadzbaMinimalnaHodinova * 100) / 100

                    ' Stops before the division by DniVmesiaciPracovne further down and sets
                    ' ErrorCode -1.
                    If DniVmesiaciPracovne = 0 Then
                        ErrorMessage = String.Format("V plánovacom kalendári '{0}' nie je vyplnená žiadna smena!", in_PracovnyPomer.Parametre?.PlanovaciKalendar?.PopisKalendara)
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "V plánovacom kalendári nie je vyplnená žiadna smena!", True, "")
                        ErrorCode = -1
                        Return
                    End If

                    ' This check and the next both run before PomerUvazkov divides by
                    ' UvazokHodinZP, and both set ErrorCode -4.
                    If in_PracovnyPomer.Parametre.UvazokHodin = 0 Then
                        ErrorMessage = String.Format("Zamestnanec {0} nemá na pracovnom pomere č. {1} nastavený pracovný úväzok!", in_PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, in_PracovnyPomer.Cislo)
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere nastavený pracovný úväzok!", True, "")
                        ErrorCode = -4
                        Return
                    End If


                    If in_PracovnyPomer.Parametre.UvazokHodinZP = 0 Then
                        ErrorMessage = String.Format("Zamestnanec {0} nemá na pracovnom pomere č. {1} nastavený pracovný úväzok podľa ZP!", in_PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, in_PracovnyPomer.Cislo)
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere nastavený pracovný úväzok podľa ZP!", True, "")
                        ErrorCode = -4
                        Return
                    End If


                    Dim PomerUvazkov = in_PracovnyPomer.Parametre.UvazokHodin / in_PracovnyPomer.Parametre.UvazokHodinZP


                    If in_PracovnyPomer.Parametre.UvazokHodin <> in_PracovnyPomer.Parametre.UvazokHodinZP Then
                        ' When contracted hours differ from the ZP hours, the minimum is the
                        ' class-level OdpracovaneHodiny × the hourly minimum rate.
                        HrubaMzdaMinimalHodinova = Round(OdpracovaneHodiny * SadzbaMinimalnaHodinova, 2, MidpointRounding.AwayFromZero)
                    Else
                        ' Prorates the monthly minimum by days worked, e.g. 15 / 20 × 800 × 1 =
                        ' 600.
                        HrubaMzdaMinimalHodinova = (OdpracovaneDni / DniVmesiaciPracovne) * PamNastaveniaGlobal.MinimalnaMzda * PomerUvazkov
                    End If
                Else
                    ' Hourly agreements use the global MinHodinovaTarifa × OdpracovaneHodiny, with
                    ' no rounding at this point.
                    HrubaMzdaMinimalHodinova = OdpracovaneHodiny * PamNastaveniaGlobal.MinHodinovaTarifa
                End If
            Else

                If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný OrElse in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then

                    ' The product is zero if any factor is zero, which guards the division on the
                    ' next calculation line.
                    If (KalendarnyPocetPracovnychDniZaMesiac - Sviatky) * PamMzdyVypocet.PlanovanyDennyFond * tCiastkaMinimalnaMzdaMes = 0 Then
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá nastavené smeny v plánovacom kalendári!", True, "")
                        ErrorCode = -4
                        Return
                    End If

                    ' Hours worked as a share of planned hours, applied to the full-month minimum,
                    ' e.g. 120 / 160 × 800.00 = 600.00.
                    HrubaMzdaMinimalHodinova = Round((PamMzdyVypocet.OdpracovaneHodiny / ((KalendarnyPocetPracovnychDniZaMesiac - Sviatky) * PamMzdyVypocet.PlanovanyDennyFond)) * tCiastkaMinimalnaMzdaMes + 0.004999999, 2, MidpointRounding.AwayFromZero)
                Else
                    'MINIMALNA MZDA VYPLATA za mesiac
                    HrubaMzdaMinimalHodinova = Round(SadzbaMinimalnaHodinova * PamMzdyVypocet.OdpracovaneHodiny + 0.004999999, 2, MidpointRounding.AwayFromZero)
                End If
            End If
        End If

        ' Uses the non-short-circuit And, so all three conditions are evaluated for each item.
        Dim x_PolozkyMzdy = PamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.MinimalnaMzda)
        Dim HrubaMzdaPolozky As Decimal = 0
        Dim HrubaMzdaMinSplnena As Boolean = True

        'kontrola ci existuje vobec polozka
        HrubaMzdaPolozky = x_PolozkyMzdy.Sum(Function(c) c.Ciastka)

        HrubaMzdaMinSplnena = True
        ' HrubaMzdaMinSplnena ends up False only when pay is below the minimum, hours were worked,
        ' the TypZamestnancaSP code appears between pipes in the list, and there are no
        ' minimum-wage items at all. The pipes make only whole codes match.
        If HrubaMzdaPolozky < HrubaMzdaMinimalHodinova AndAlso PamMzdyVypocet.OdpracovaneHodiny > 0 Then
            'nedavat M179 ak nema rc prichody
            If "|ZECN|ZECD1N|,|ZECD2N|,|ZECD3N|,|ZECD4N|,|ZECDDPN|".Contains("|" & in_PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso HrubaMzdaPolozky = 0 Then
                HrubaMzdaMinSplnena = False
            End If
        End If

        ' A top-up is possible only when hours were worked and the case above did not block it.
        If HrubaMzdaMinSplnena AndAlso PamMzdyVypocet.OdpracovaneHodiny > 0 Then
            Dim DoplatokDoMinimalnejHodinovejMzdy As Decimal
            Dim PamMzdyVypocetAktualny = DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid)(in_PracovnyPomer.Oid)

            Dim CiastkaM2_713 As Decimal = DictPamMzdyVypocetPolozky(in_PracovnyPomer.Oid).FindAll(Function(c) c.Rok = Rok And c.Mesiac = Mesiac And c.MzdovaPolozka.Kod = "M2_713").Sum(Function(v) v.Ciastka)
            ' A negative M2_713 total is added back, so 700 with −50 becomes 750 and the top-up
            ' shrinks by 50.
            If CiastkaM2_713 < 0 Then
                HrubaMzdaPolozky -= CiastkaM2_713
            End If

            DoplatokDoMinimalnejHodinovejMzdy = HrubaMzdaMinimalHodinova - HrubaMzdaPolozky

            ' Shortfalls of a cent or less are ignored; larger ones are rounded up to a whole
            ' cent, e.g. 12.341 becomes 12.35.
            If DoplatokDoMinimalnejHodinovejMzdy > 0.01 Then
                DoplatokDoMinimalnejHodinovejMzdy = Ceiling(DoplatokDoMinimalnejHodinovejMzdy * 100) / 100
                Dim MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M179", Nothing, 0, 0)
                Me.TestVytvorenieMzdovejPolozky(PamMzdyVypocetPolozky, MzdovaPolozka, DoplatokDoMinimalnejHodinovejMzdy, 0)
                PamMzdyVypocetAktualny.HrubaMzda += DoplatokDoMinimalnejHodinovejMzdy
                ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, String.Format("Pozor, vypočítaný doplatok do minimálnej mzdy {0} EUR!", DoplatokDoMinimalnejHodinovejMzdy), True, "M179")
            End If
            ' Stores the updated record back under the same two keys it was read from.
            DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid)(in_PracovnyPomer.Oid) = PamMzdyVypocetAktualny

        End If

    End Sub
    ''' <summary>
    ''' Adds an M171 payout of remaining leave hours × PriemerNaNahradu, rounded to cents (16 h ×
    ''' 9.875 = 158.00). Any M171 item this month that counts toward gross is added to HrubaMzda,
    ''' and the hours themselves are recorded under M195.
    ''' </summary>
    Private Sub DoplnPreplatenieDovolenky(ByRef in_PamMzdyVypocet As PamMzdyVypocet, ByRef in_PamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), in_ZostatokDovolenkyHodiny As Decimal)
        Dim MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M171", Nothing, 0, 0)
        Me.TestVytvorenieMzdovejPolozky(in_PamMzdyVypocetPolozky, MzdovaPolozka, Math.Round(in_ZostatokDovolenkyHodiny * in_PamMzdyVypocet.PriemerNaNahradu, 2, MidpointRounding.AwayFromZero), 0)
        ' Filters on Mesiac only, not on Rok.
        Dim x_PolozkyDovolenky = in_PamMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = "M171" And x.Mesiac = Mesiac)
        For Each pol In x_PolozkyDovolenky
            If pol.MzdovaPolozka.HrubaMzda Then
                in_PamMzdyVypocet.HrubaMzda += pol.Ciastka
            End If
        Next
        MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M195", Nothing, 0, 0)
        Me.TestVytvorenieMzdovejPolozky(in_PamMzdyVypocetPolozky, MzdovaPolozka, in_ZostatokDovolenkyHodiny, 0)
    End Sub

    ''' <summary>
    ''' With a planning calendar, counts shift days between the two dates, or sums their hours when
    ''' lVratitHodiny is set. Without a calendar, it counts Monday to Friday of the current Rok and
    ''' Mesiac instead.
    ''' </summary>
    Private Function DajKalendarnyPocetPracDniZaMesiac(lPracPomer As tPamPracovnyPomer, lDatumOd As Date, lDatumDo As Date, lPlanovanyDennyFond As Decimal, Optional lVratitHodiny As Boolean = False, Optional lBezSviatkov As Boolean = False) As Decimal


        Dim Suma As Decimal = 0
        'POZOR!!!
        'Doriešiť stredu (počet dní v polroku)
        'Test:
        'pracuj minus volno minus sviatok + sviatok 
        'V mesiaci, kde nastal nejaky zvlastny pracovny den nahradne volno sa netestuje ak je lBezSviatkov False
        If Not IsNothing(lPracPomer.Parametre.PlanovaciKalendar) Then

            ' Loads the calendar's days within the date range, ordered by OdDatum.
            Dim lPlanovanyKalendarDniXpc As XPCollectionSun = New XPCollectionSun(EditUOW, GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse("Kalendare.Oid=? and OdDatum>=? And OdDatum<=?",
                                                                                                                                      lPracPomer.Parametre.PlanovaciKalendar.Oid,
                                                                                                                                      lDatumOd, lDatumDo), New SortProperty(String.Format("{0}", "OdDatum"), DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' An empty range returns 0 with ErrorCode -1, so callers get zero days and must check
            ' ErrorCode.
            If lPlanovanyKalendarDniXpc.Count = 0 Then
                ErrorMessage = String.Format("Zamestnanec {0} nemá vyplnený plánovaci kalendár pre rok {1} !", lPracPomer.Zamestnanec.CeleMenoBezFunkcie, lDatumOd.Year)
                ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá vyplnený plánovací kalendár pre rok " & Rok & " !", True, "")
                ErrorCode = -1
                Return Suma
            End If
            Dim NahradneVolno As tPlanovaciKalendarDni = Nothing

            For Each lPlanovanyDen As tPlanovaciKalendarDni In lPlanovanyKalendarDniXpc

                '2022 nepracovny den som testoval cez bool priznak neskor zamenene nahradnym volnom  
                Select Case lPlanovanyDen.DruhSmeny
                    ' Only these four shift kinds count; any other DruhSmeny skips the day.
                    Case enumDruhSmeny.Denná_smena
                    Case enumDruhSmeny.Poobedňajšia_smena
                    Case enumDruhSmeny.Ranná_smena
                    Case enumDruhSmeny.Nočná_smena
                    Case Else
                        Continue For
                End Select

                ' When lBezSviatkov is set, a day is skipped if the same calendar has a Volno
                ' entry on the same date. This lookup runs once per day.
                If lBezSviatkov Then
                    'teraz musim spristupnit, kedze sa bude pocitat aj pri ZP, ze neber priznak sviatok ale pozeraj sa na den - ci je nahradnym volnom
                    NahradneVolno = CType(EditUOW.FindObject(GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Kalendare", "OdDatum", "DruhSmeny"),
                                                                                                        lPlanovanyDen.Kalendare.Oid, lPlanovanyDen.OdDatum, enumDruhSmeny.Volno)), tPlanovaciKalendarDni)

                    If Not IsNothing(NahradneVolno) Then Continue For
                End If

                If lVratitHodiny Then
                    ' A day with no hours recorded falls back to lPlanovanyDennyFond.
                    If lPlanovanyDen.PocetHodin = 0 Then
                        Suma += lPlanovanyDennyFond
                    Else
                        Suma += CDec(lPlanovanyDen.PocetHodin)
                    End If
                Else
                    Suma += 1
                End If

            Next
        Else
            Dim DnovMesiaci As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
            For i As Integer = 1 To DnovMesiaci
                ' DayOfWeek 1 to 5 is Monday to Friday; Sunday (0) and Saturday (6) are excluded,
                ' but holidays are not.
                If (New Date(Rok, Mesiac, i).DayOfWeek > 0 AndAlso New Date(Rok, Mesiac, i).DayOfWeek < 6) Then
                    Suma += 1
                End If
            Next

            If lVratitHodiny Then
                ' Uses a fixed 8 hours per day here, not lPlanovanyDennyFond.
                Suma = Suma * 8
            End If
        End If


        Return Suma
    End Function

    ''' <summary>
    ''' Divides the tariff wage by monthly hours derived from weekly hours: 40 gives 174, 38.75
    ''' gives 168 and 37.5 gives 163. Any other value uses Int(hours × 4.348), so 30 h gives 130.44,
    ''' truncated to 130, and 3000 / 130 = 23.0769. The result is rounded to 4 places.
    ''' </summary>
    Private Function DajPriemerPreNadcasRozpocet(ByRef in_PracovnyPomer As tPamPracovnyPomer, in_TarifnaMzda As Decimal) As Decimal
        Dim SadzbaHod As Decimal = 0
        Select Case in_PracovnyPomer.Parametre.UvazokHodin
            Case 40
                SadzbaHod = Round(in_TarifnaMzda / 174, 4, MidpointRounding.AwayFromZero)
            Case 38.75D
                SadzbaHod = Round(in_TarifnaMzda / 168, 4, MidpointRounding.AwayFromZero)
            Case 37.5D
                SadzbaHod = Round(in_TarifnaMzda / 163, 4, MidpointRounding.AwayFromZero)

            Case 0
                ' A weekly load of zero is reported and the method returns 0.
                ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný úväzok!", True, "")
            Case Else
                'Pri hodnote iného pracovného pomeru je to tarifná mzda delená 4,348* pracovný úväzok (povinné zaokrúhľovanie na 4 desatinné miesta)
                SadzbaHod = Round(in_TarifnaMzda / Int(in_PracovnyPomer.Parametre.UvazokHodin * 4.348D), 4, MidpointRounding.AwayFromZero)
        End Select
        Return SadzbaHod
    End Function

End Class
