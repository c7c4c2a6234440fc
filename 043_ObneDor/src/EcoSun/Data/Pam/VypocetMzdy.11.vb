' Computes social insurance contributions for one employment as part of the partial payroll
' calculation class. JednotlivePoistne goes through the funds in a fixed order. Each fund is
' switched on by one character of the class field rozsahSP and passed to VypocitajOdvod. When the
' class field lPravid is positive, ZistiSubeh is called with the employee Oid before every fund
' except sickness. DajVymeriavaciZakladPreSP works out the assessment base for one fund, named by
' text that matches a boolean flag on the wage item. It takes the base from in-memory calculation
' items or from XPO aggregates, then applies shared adjustments.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy


    'Generic List PamMzdyVypocetPolozky, ktory v sebe obsahuje vypocty DVP


#Region "Výpočet pre sociálnu poisťovňu"

    ''' <summary>
    ''' Funkcia DajVymirovaciZaklad 
    ''' 
    ''' vracia hodnotu vymeriavakiho zakladu pre podaypravidelneho(lPravid) a nepravidelneho(lNepravid) prijmu
    ''' </summary>
    ''' <param name="lVZ"></param>
    ''' <param name="lNepravid"></param>
    ''' <param name="in_PracPomer"></param>
    ''' <param name="in_PamMzdyVypocetAktual"></param>
    ''' <param name="in_FondSPText"></param>
    ''' <param name="lOdvodySK"></param>
    ''' <param name="lOdvodyDoSocPoistovne"></param>
    ''' <param name="lUowRok"></param>
    ''' <returns></returns>
    Private Sub DajVymeriavaciZakladPreSP(ByRef lVZ As Decimal,
                                          ByRef lNepravid As Decimal,
                                          ByRef in_PracPomer As tPamPracovnyPomer,
                                          ByRef in_PamMzdyVypocetAktual As VypocetMzdy.PamMzdyVypocet,
                                          in_FondSPText As String, ByRef lOdvodySK As Boolean, ByRef lOdvodyDoSocPoistovne As tSocPoistovnaOdvody, ByRef lUowRok As UnitOfWorkEcoSun, ByRef lPamMzdyVypocetPolozky As Generic.List(Of VypocetMzdy.PamMzdyVypocetPolozky))

        ' The result is returned through the ByRef lVZ, not a return value. Positive irregular
        ' income picks the first branch. Otherwise regular income (the class field lPravid) picks
        ' the second, and the fallback reads already computed items. If no branch assigns lVZ, the
        ' caller's value is kept.
        If lNepravid > 0 Then
            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 6 Then
                ' Irregular-income mode 6 always sums the current period's items flagged
                ' Nemocenske, whatever fund in_FondSPText names.
                lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c) c.Ciastka)
            Else
                ' Mode 2 takes this branch only when all of these hold: the employment began
                ' before 1 January 2023, it has an end date, and it ended in the push month and
                ' year while the push year differs from Rok.
                If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso in_PracPomer.Zaciatok < New Date(2023, 1, 1) AndAlso in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec.Month = PushMesiac AndAlso in_PracPomer.Koniec.Year = PushRok AndAlso PushRok <> Rok Then
                    ' Two criteria values are bound: the employment Oid for PracovnyPomer and True
                    ' for the fund flag. No year or month is filtered, so this branch spans every
                    ' stored item of the employment.
                    Dim CriteriaOperator As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", "PracovnyPomer", "MzdovaPolozka", in_FondSPText), in_PracPomer.Oid, True)
                    ' Evaluate sums Ciastka over the matching stored items in lUowRok. If the
                    ' aggregate comes back as Nothing, CDec turns it into 0.
                    lVZ = CDec(lUowRok.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object(-1) {}), CriteriaOperator))
                Else
                    ' Only these seven fund names are handled. Any other text leaves lVZ as it was
                    ' passed in.
                    Select Case in_FondSPText
                        Case "Nemocenske"
                            ' DictPamMzdyVypocetPolozky is indexed by the employment Oid, so a
                            ' missing key throws KeyNotFoundException. The in-memory items are
                            ' filtered to the class's Rok and Mesiac and to the chosen fund flag.
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c) c.Ciastka)
                        Case "Starobne"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Starobne).Sum(Function(c) c.Ciastka)
                        Case "Invalidne"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Invalidne).Sum(Function(c) c.Ciastka)
                        Case "VNezamestnanosti"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.VNezamestnanosti).Sum(Function(c) c.Ciastka)
                        Case "Urazove"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Urazove).Sum(Function(c) c.Ciastka)
                        Case "Garancne"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Garancne).Sum(Function(c) c.Ciastka)
                        Case "RezervnyFond"
                            lVZ = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.RezervnyFond).Sum(Function(c) c.Ciastka)
                    End Select
                End If
            End If
        Else
            ' Regular income reads deviations (tPamOdchylky) rather than calculation items. The
            ' filter uses the month only and requires the parent wage item to be flagged for the
            ' fund and not counted as gross wage.
            If lPravid > 0 Then
                ' First pass sums Hodnota1 over deviations whose parent wage item code is not
                ' M2_991 and whose deviation code is not 18702.
                lVZ = CDec(lUowRok.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)", New Object(-1) {}), CriteriaOperator.Parse(String.Format("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.{0}=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod<>? And {1}.{2}<>?", in_FondSPText, "Odchylka", "Kod"), in_PracPomer.Oid, Mesiac, True, False, "M2_991", "18702")))
                ' Second pass adds Hodnota1*Hodnota2 for the parent code M2_991 with the same
                ' other filters. For example, Hodnota1 2 and Hodnota2 15 add 30 to the first pass.
                lVZ = lVZ + CDec(lUowRok.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1*Hodnota2)", New Object(-1) {}), CriteriaOperator.Parse(String.Format("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.{0}=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod=? And {1}.{2}<>?", in_FondSPText, "Odchylka", "Kod"), in_PracPomer.Oid, Mesiac, True, False, "M2_991", "18702")))
            Else
                ' When the push period is the period being calculated, the items passed in by the
                ' caller are summed. Any other period is read from the stored items instead.
                If PushMesiac = Mesiac AndAlso PushRok = Rok Then
                    ' The Nemocenske flag is used here regardless of in_FondSPText.
                    lVZ = lPamMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske).Sum(Function(c) c.Ciastka)
                Else
                    ' The stored query binds Oid, Rok, Mesiac and True, so it matches the fund
                    ' given by in_FondSPText.
                    lVZ = CDec(lUowRok.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object(-1) {}), CriteriaOperator.Parse(String.Format("PracovnyPomer.Oid=? And Rok=? and Mesiac=? And MzdovaPolozka.{0}=?", in_FondSPText), in_PracPomer.Oid, Rok, Mesiac, True)))
                End If
            End If
        End If

        'vrátené ISP aktuálneho roka
        lVZ = lVZ + in_PamMzdyVypocetAktual.ZamesSutazZdanena

        ' Modes 3, 4 and 5 add the sum of HrubaMzda over every calculation record of the
        ' employment. That sum is read through EditUOW, not lUowRok.
        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > 2 AndAlso in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem < 6 Then
            lVZ = lVZ + CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "HrubaMzda"), New Object(-1) {}), CriteriaOperator.Parse("PracPomer.Oid=?", in_PracPomer.Oid)))
            ' When the base is still zero after that sum, the current record's gross wage becomes
            ' the base. For example, a base of 0 and HrubaMzda 1200 give 1200.
            If lVZ = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda <> 0 Then
                lVZ = lVZ + in_PamMzdyVypocetAktual.HrubaMzda
            End If
        End If

        ' Without Slovak contributions (lOdvodySK False) and with both the employee and employer
        ' NP rates at zero, the base is forced to 0. The non-short-circuit And evaluates both rate
        ' checks.
        If lOdvodySK = False AndAlso lOdvodyDoSocPoistovne.NpOdvodZamestnanec = 0 And lOdvodyDoSocPoistovne.NpOdvodZamestnavatel = 0 Then
            lVZ = 0
        End If

        ' For employee type ZECDVSP, only the Starobne and VNezamestnanosti bases are reduced by
        ' OdpocitatelnaPolozkaVSP and clamped at zero. For example, a base of 300 less 200 gives
        ' 100, and 150 less 200 gives 0.
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDVSP" AndAlso (in_FondSPText = "Starobne" OrElse in_FondSPText = "VNezamestnanosti") Then
            lVZ = lVZ - OdpocitatelnaPolozkaVSP
            If lVZ < 0 Then lVZ = 0
        End If

    End Sub


    ''' <summary>
    ''' Procedúra JednotlivePoistne 
    ''' pre každý fond sociálnej poisťovne sa zistí
    ''' či aj zamestnanec aj zamestnávateľ mu prispievamjú
    ''' </summary>
    ''' <param name="in_PracPomer"></param>
    ''' <param name="in_PamMzdyVypocetAktual"></param>
    ''' <param name="in_OdvodyDoSocPoistovne"></param>
    ''' <param name="in_SumMaxSubeh"></param>
    ''' <param name="in_SumMaxMimoSubeh"></param>
    ''' <param name="in_SumMinSubeh"></param>
    ''' <param name="in_SumMinMimoSubeh"></param>
    ''' <param name="in_SumMaxSubehNepravid"></param>
    ''' <param name="in_SumMaxMimoSubehNepravid"></param>
    ''' <param name="in_SumMinSubehNepravid"></param>
    ''' <param name="in_SumMinMimoSubehNepravid"></param>
    ''' <param name="in_Dividendy"></param>
    ''' <param name="in_ZdravotnyStav"></param>
    ''' <param name="in_PocetDni"></param>
    ''' <param name="in_aktualnyRozsahSP"></param>
    Public Sub JednotlivePoistne(ByVal in_PracPomer As tPamPracovnyPomer,
                                  ByRef in_PamMzdyVypocetAktual As VypocetMzdy.PamMzdyVypocet,
                                  ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                  ByVal in_SumMaxSubeh() As Decimal,
                                  ByVal in_SumMaxMimoSubeh() As Decimal,
                                  ByVal in_SumMinSubeh() As Decimal,
                                  ByVal in_SumMinMimoSubeh() As Decimal,
                                  ByVal in_SumMaxSubehNepravid() As Decimal,
                                  ByVal in_SumMaxMimoSubehNepravid() As Decimal,
                                  ByVal in_SumMinSubehNepravid() As Decimal,
                                  ByVal in_SumMinMimoSubehNepravid() As Decimal,
                                  Optional ByVal in_Dividendy As Boolean = False,
                                  Optional ByVal in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený,
                                  Optional ByVal in_PocetDni As Integer = 0,
                                  Optional ByVal in_aktualnyRozsahSP As String = "")

        'JR 58943 
        'protizakonný kod
        'na pracovom pomere ma v zdravotnom stave prazdny retazec hodnotu.
        'pri reporte "Vstupné údaje" sa prenasala hodnota "Prihláška do poisťovne"
        'posielanie "Prazdny retazec" do VypocitajOdvod(...) sposobovalo, ze nemocenske sa pocitalo pri +2% aj ked tam nemalo byt
        'Pristup je zmeneny: vsade kde sa posiela "Prazdny retazec" sa teraz posiela buď explicitne hodnota zo zamestnanca alebo hodnota a parametra zdravotnyStav v tejte metode JednotlivePoistne.
        'lookup vyzera takto:
        'Zdravotný stav nastavený na zamestnávateľovi => popísaný postup.
        Dim zdravotnyStav As enumZdravotnyStav = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
        'Zdravotný stav nastavený na špecifickej prílohe => vráti to, čo odovzdávame v tomto parametri.
        If in_ZdravotnyStav <> enumZdravotnyStav.Neurčený Then zdravotnyStav = in_ZdravotnyStav

        ' Characters 0 to 6 of rozsahSP gate, in this order: sickness, old-age, disability,
        ' unemployment, accident, guarantee and reserve fund; "0" skips a fund. Each Substring(i,
        ' 1) call throws ArgumentOutOfRangeException if the string is shorter than seven
        ' characters. Sickness is the only fund calculated without a preceding ZistiSubeh call.
        If rozsahSP.Substring(0, 1) <> "0" Then VypocitajOdvod(False, enumFondSP.Nemocenské, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        If rozsahSP.Substring(1, 1) <> "0" Then
            ' ZistiSubeh is called again before each enabled fund, not once per method call,
            ' always with the employee Oid. This happens only when regular income is positive.
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.Starobné, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        If rozsahSP.Substring(2, 1) <> "0" Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.Invalidné, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        If rozsahSP.Substring(3, 1) <> "0" Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.VNezamestnanosti, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If

        ' A PoistenecPFP employment gets an extra unemployment calculation with True as the first
        ' argument. It does not depend on rozsahSP, so it runs even when the regular unemployment
        ' character is "0". It runs after the regular unemployment fund and before accident.
        If in_PracPomer.PoistenecPFP Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(True, enumFondSP.VNezamestnanosti, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)

        End If

        ' The remaining three funds follow the same pattern. Each is gated by its character and
        ' preceded by ZistiSubeh when lPravid is positive, and each gets the same health status
        ' and arrays.
        If rozsahSP.Substring(4, 1) <> "0" Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.Úrazové, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        If rozsahSP.Substring(5, 1) <> "0" Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.Garančné, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If
        ' The reserve fund is the last call, so its result is computed after every other enabled
        ' fund for this employment.
        If rozsahSP.Substring(6, 1) <> "0" Then
            If lPravid > 0 Then ZistiSubeh(in_PracPomer.Zamestnanec.Oid)
            VypocitajOdvod(False, enumFondSP.RezervnýFond, in_PracPomer, zdravotnyStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, in_Dividendy, in_PocetDni)
        End If


    End Sub

#End Region


End Class

End Namespace
