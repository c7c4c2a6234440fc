' Carries out payroll steps for one employment relationship in a given Rok/Mesiac. These steps
' are: pricing time deviations at a percentage of the minimum hourly tariff, deriving hourly
' supplement rates, computing DDS and SOLLATRA contributions, topping pay up to the minimum wage,
' and logging calculation notices. The methods share the per-run dictionaries DictPamMzdyVypocet
' (keyed by employee Oid, then employment Oid) and DictPamMzdyVypocetPolozky (keyed by employment
' Oid); each reads a PamMzdyVypocet record, changes its totals and writes it back. Notices go
' through their own unit of work and are committed at once, apart from EditUOW. VypocetDDS uses
' HrubaMzda as it stands when called, so its base includes an M179 minimum-wage top-up only if
' KontrolaMinimalnejMzdy ran first.
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
#End Region
Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
#Region "Chybove konstanty"
#End Region
#Region "Premenne"
#End Region
#Region "Slovníky dát"
#End Region

#Region "Funkcie na zistenie a zapis mesačne odpracovaného fondu a hodín"

    ''' <summary>
    ''' Prices a time deviation in two steps. First it records the deviation's hours (Hodnota1)
    ''' under the definition's linked time item. Then it records hours times a rate of in_Percento
    ''' percent of the global minimum hourly tariff under lDefMzdPolozka. The amount reaches the
    ''' caller through ByRef lHodnota and is added to gross pay only when the definition is flagged
    ''' HrubaMzda.
    ''' </summary>
    Private Sub SpracujCasovuOdchylkuZminHodSadzby(ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByRef lDefMzdPolozka As tDefiniciaMzdovaPolozka, ByRef lHodnota As Decimal, ByRef lOdchylkaCiastka As tPamOdchylky, in_Percento As Decimal)
        ' Looks the linked time item up again by Oid in EditUOW, so the object passed on belongs
        ' to the calculation's own unit of work.
        Dim AktualnaDefinciaMzdovejPolozky As tDefiniciaMzdovaPolozka = EditUOW.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Oid=?", lDefMzdPolozka.CasovaMzdovaPolozka.Oid))
        TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, AktualnaDefinciaMzdovejPolozky, lOdchylkaCiastka.Hodnota1, 0)
        Dim Percento As Decimal = in_Percento / 100
        ' The rate is rounded up to whole cents. For example, a tariff of 4.50 at 35 percent gives
        ' 157.5 cents, ceiling 158, so the rate is 1.58, and 8 hours then price at 12.64 on the
        ' next line.
        Dim Sadzba As Decimal = Math.Ceiling(PamNastaveniaGlobal.MinHodinovaTarifa * Percento * 100) / 100
        lHodnota = Math.Round(lOdchylkaCiastka.Hodnota1 * Sadzba, 2, MidpointRounding.AwayFromZero)
        TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, lHodnota, 0)
        If lDefMzdPolozka.HrubaMzda Then lMzdyVypocet.HrubaMzda += lHodnota
    End Sub
#End Region

#Region "Funkcie na rozdelenie do 50/100 pre vyplatenie  A vypocet  príplatkov za práci v ZĽP pre urcenie minimálnej mzdy"
    ''' <summary>
    ''' Returns an hourly supplement rate to 4 decimals: the deviation's percentage (Hodnota2)
    ''' applied to an hourly base. For schools and school facilities the base is the tariff wage
    ''' divided by monthly hours derived from the weekly workload; for every other organisation type
    ''' it is the global minimum hourly tariff.
    ''' </summary>
    Private Function VratSadzbuPreVzpocetPriplatku(in_PracovnyPomer As tPamPracovnyPomer, lOdchylkaCiastka As tPamOdchylky) As Decimal
        VratSadzbuPreVzpocetPriplatku = 0
        Dim Hodnota2 As Decimal = lOdchylkaCiastka.Hodnota2
        ' An explicit Hodnota2 is used as is. Only a zero value is replaced by a default
        ' percentage, chosen from the deviation code and the processed period (ObdobieRokMesiac,
        ' compared as a yyyymm number). Codes not listed, or periods before the first range, keep
        ' 0 and so yield a rate of 0.
        Select Case Hodnota2
            Case 0
                Select Case lOdchylkaCiastka.Odchylka.Kod
                    Case "1040"
                        ' Select Case True takes the first branch whose condition holds; the
                        ' bounded earlier range gets the lower percentage and the open-ended later
                        ' range the higher one.
                        Select Case True
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac <= 201904)
                                Hodnota2 = 30
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201905)
                                Hodnota2 = 40
                        End Select
                    Case "10312", "10313"
                        Select Case True
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac <= 201904)
                                Hodnota2 = 25
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201905)
                                Hodnota2 = 50
                        End Select
                    Case "1491"
                        Select Case True
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201901)
                                Hodnota2 = 20
                        End Select
                    Case "11312", "11313"
                        Select Case True
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac <= 201904)
                                Hodnota2 = 50
                            Case (CType(EditUOW, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 201905)
                                Hodnota2 = 100
                        End Select
                End Select
        End Select
        If TypVlastnejOrganizacie = EnumTypOrganizacie.Škola OrElse TypVlastnejOrganizacie = EnumTypOrganizacie.ŠkZar Then
            ' Standard weekly workloads map to fixed monthly hour divisors: 40 hours to 174, 38.75
            ' to 168 and 37.5 to 163.
            Select Case in_PracovnyPomer.Parametre.UvazokHodin
                Case 40
                    VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * (TarifnaMzda / 174), 4, MidpointRounding.AwayFromZero)
                Case 38.75D
                    VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * (TarifnaMzda / 168), 4, MidpointRounding.AwayFromZero)
                Case 37.5D
                    VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * (TarifnaMzda / 163), 4, MidpointRounding.AwayFromZero)
                Case Else
                    ' Without a tariff wage the rate falls back to the minimum hourly tariff, as
                    ' for non-school organisations.
                    If TarifnaMzda = 0 Then
                        VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * PamNastaveniaGlobal.MinHodinovaTarifa, 4, MidpointRounding.AwayFromZero)
                    Else
                        ' A zero weekly workload would make the divisor below zero, so a critical
                        ' notice is logged and 0 is returned.
                        If in_PracovnyPomer.Parametre.UvazokHodin = 0 Then
                            ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnnec nemá na pracovnom pomere uvedený týždenný úväzok!", True, "")
                            VratSadzbuPreVzpocetPriplatku = 0
                            Return VratSadzbuPreVzpocetPriplatku
                        End If
                        ' Monthly hours are weekly hours times 4.348, truncated by Int. For
                        ' example, 35 hours gives 152.18, so 152; with a tariff of 1000 and 50
                        ' percent the rate is 0.5 * 1000 / 152 = 3.2895.
                        VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * (TarifnaMzda / Int(in_PracovnyPomer.Parametre.UvazokHodin * 4.348)), 4, MidpointRounding.AwayFromZero)
                    End If
            End Select
        Else
            VratSadzbuPreVzpocetPriplatku = Math.Round((Hodnota2 / 100) * PamNastaveniaGlobal.MinHodinovaTarifa, 4, MidpointRounding.AwayFromZero)
        End If
    End Function
#End Region

#Region "Oznámenia pri výpočte"
    ''' <summary>
    ''' Stores a calculation notice for an employment relationship and period; lKritickyOznam marks
    ''' it as a critical error, and in_MzdovaPolozka matters only for the suppression check below.
    ''' </summary>
    Public Sub ZapisOznameniaPriVypocte(in_PracovnyPomer As tPamPracovnyPomer, lRok As Integer, lMesiac As Integer, lTextOznamenia As String, Optional lKritickyOznam As Boolean = False, Optional in_MzdovaPolozka As String = "")
        ' Notices tagged M179 are always written. Any other notice is dropped for employment kind
        ' 009 held by an employee in one of the three listed pensioner health statuses.
        If Not in_MzdovaPolozka.Contains("M179") Then
            If in_PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" AndAlso (in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent Or in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent Or in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca) Then Exit Sub
        End If

        ' A new unit of work, shadowing EditUOW, so each notice is committed on its own,
        ' independently of whatever EditUOW holds.
        Using EditUOW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim Oznam As New tPamOznameniaVypocet(EditUOW)
            ' Employment number and name are filled only when a relationship is given; period,
            ' text and critical flag are always set.
            If Not IsNothing(in_PracovnyPomer) Then
                Oznam.PracPomerCislo = in_PracovnyPomer.Cislo
                Oznam.Zamestnanec = in_PracovnyPomer.Zamestnanec.CeleMeno
            End If
            Oznam.iMesiac = lMesiac
            Oznam.iRok = lRok
            Oznam.Oznam = lTextOznamenia
            Oznam.KritickaChyba = lKritickyOznam
            EditUOW.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Works like ZapisOznameniaPriVypocte, but for an employee without a specific relationship.
    ''' PracPomerCislo is set to 0, no suppression rule applies, and the notice is stored through
    ''' SaveAndCommit.
    ''' </summary>
    Public Sub ZapisOznameniaPriVypocteZamestnanec(in_Zamestnanec As tPamKmen, lRok As Integer, lMesiac As Integer, lTextOznamenia As String, Optional lKritickyOznam As Boolean = False)
        Using EditUOW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim Oznam As New tPamOznameniaVypocet(EditUOW)
            If Not IsNothing(in_Zamestnanec) Then
                Oznam.PracPomerCislo = 0
                Oznam.Zamestnanec = in_Zamestnanec.CeleMeno
            End If
            Oznam.iMesiac = lMesiac
            Oznam.iRok = lRok
            Oznam.Oznam = lTextOznamenia
            Oznam.KritickaChyba = lKritickyOznam
            Oznam.SaveAndCommit()
        End Using
    End Sub
#End Region

#Region "DDS"
    ''' <summary>
    ''' Computes DDS contributions for the month from each DDS contract of the relationship that is
    ''' valid in the month. It accumulates employee and employer totals on the PamMzdyVypocet record
    ''' and appends one PamDDSVypocet per contract to DictPamDDSVypocet.
    ''' </summary>
    Private Sub VypocetDDS(in_PracovnyPomer As tPamPracovnyPomer)
        Dim MzdyVypocet As PamMzdyVypocet = DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid)
        ' Totals start from zero on each call, so a recalculation rebuilds them rather than adding
        ' to previous ones.
        MzdyVypocet.DDSZamestnavatel = 0
        MzdyVypocet.DDSZamestnanec = 0
        ' With no hours and no gross pay, the contributions stay zero and the SOLLATRA contribution is
        ' not set either.
        If MzdyVypocet.OdpracovaneHodiny = 0 AndAlso MzdyVypocet.HrubaMzda = 0 Then
            DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid) = MzdyVypocet
            Exit Sub
        End If
        If in_PracovnyPomer.PamDDS.Count > 0 Then
            ' Computes the month's first and last day. The last day is the first of the next month
            ' minus one day, with the year rolling over when Mesiac equals
            ' PamCas_PVsNahradouNesledovane.
            Dim PlatnostZaciatok As Date = New Date(Rok, Mesiac, 1)
            Dim PlatnostKoniec As New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1)
            PlatnostKoniec = PlatnostKoniec.AddDays(-1)
            ' Selects contracts overlapping the month: those starting by its last day and either
            ' open-ended or ending on or after its first day.
            Dim PlatnostCrit = CriteriaOperator.Parse("PlatnostOd<=? And(PlatnostDo>=? Or Isnull(PlatnostDo))", PlatnostKoniec, PlatnostZaciatok)
            ' The month filter is ANDed onto any criteria already on the collection rather than
            ' replacing them.
            If (IsNothing(in_PracovnyPomer.PamDDS.Criteria)) Then
                in_PracovnyPomer.PamDDS.Criteria = PlatnostCrit
            Else
                in_PracovnyPomer.PamDDS.Criteria = in_PracovnyPomer.PamDDS.Criteria And PlatnostCrit
            End If

            If Not DictPamDDSVypocet.ContainsKey(in_PracovnyPomer.Oid) Then DictPamDDSVypocet.Add(in_PracovnyPomer.Oid, New List(Of PamDDSVypocet))
            Dim CiastkaDDSZamestnanec As Decimal = 0
            Dim CiastkaDDSZamestnavatel As Decimal = 0
            Dim DDSPopMzdPol As Decimal = 0
            For Each DDS As tPamDDS In in_PracovnyPomer.PamDDS
                ' The contract is looked up in EditUOW so the Oid recorded below comes from the
                ' calculation's own session.
                Dim AktualnyPamDDS As tPamDDS = EditUOW.FindObject(Of tPamDDS)(CriteriaOperator.Parse("Oid=?", DDS.Oid))
                CiastkaDDSZamestnanec = 0
                CiastkaDDSZamestnavatel = 0
                Dim MzdPol As List(Of PamMzdyVypocetPolozky) = Nothing
                ' Amounts of this month's items whose code contains M2_701 are added to gross pay
                ' to form the percentage base.
                MzdPol = DictPamMzdyVypocetPolozky.Item(in_PracovnyPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_701"))
                DDSPopMzdPol = MzdPol.Sum(Function(c) c.Ciastka)
                ' Example of the percentage base: gross 1200 plus 50 from M2_701 items at 3
                ' percent gives 1250 / 100 * 3 = 37.50. A fixed method takes the contract value as
                ' is, and a method matching neither case leaves 0.
                If DDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy Then CiastkaDDSZamestnanec = Math.Round(((MzdyVypocet.HrubaMzda + DDSPopMzdPol) / 100) * DDS.HodnotaZamestnanec, 2, MidpointRounding.AwayFromZero)
                If DDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy Then CiastkaDDSZamestnanec = DDS.HodnotaZamestnanec
                If DDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy Then CiastkaDDSZamestnavatel = Math.Round(((MzdyVypocet.HrubaMzda + DDSPopMzdPol) / 100) * DDS.HodnotaZamestnavatel, 2, MidpointRounding.AwayFromZero)
                If DDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy Then CiastkaDDSZamestnavatel = DDS.HodnotaZamestnavatel
                ' The employer minimum MinHodnotaZamtel applies only when the employee side has a
                ' positive cumulative contribution, counting this contract.
                If MzdyVypocet.DDSZamestnanec + CiastkaDDSZamestnanec > 0 Then
                    If CiastkaDDSZamestnavatel < DDS.MinHodnotaZamtel Then CiastkaDDSZamestnavatel = DDS.MinHodnotaZamtel
                End If
                Dim DDSVypocet As New PamDDSVypocet
                ' A contract is applied only if gross pay covers the employee's cumulative
                ' contribution including it. Otherwise both amounts are 0 and an exception code
                ' records the reason.
                If MzdyVypocet.HrubaMzda >= MzdyVypocet.DDSZamestnanec + CiastkaDDSZamestnanec Then
                    MzdyVypocet.DDSZamestnanec = MzdyVypocet.DDSZamestnanec + CiastkaDDSZamestnanec
                    MzdyVypocet.DDSZamestnavatel = MzdyVypocet.DDSZamestnavatel + CiastkaDDSZamestnavatel

                    DDSVypocet.CiastkaZamestnanec = CiastkaDDSZamestnanec
                    DDSVypocet.CiastkaZamestnavatel = CiastkaDDSZamestnavatel
                    ' The recorded base is gross pay alone, without the M2_701 amounts that
                    ' entered the percentage base.
                    DDSVypocet.VymeriavaciZaklad = MzdyVypocet.HrubaMzda
                    DDSVypocet.VynimkaPrispevku = " "
                Else
                    DDSVypocet.CiastkaZamestnanec = 0
                    DDSVypocet.CiastkaZamestnavatel = 0
                    DDSVypocet.VymeriavaciZaklad = 0
                    If RozdelenaDlhodobaNepritomnostKalDni.lMaterskaDovolenka11aViacDni = MzdyVypocet.FondDni Then
                        DDSVypocet.VynimkaPrispevku = "D" '-Materinská nad 11 dní
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lOtcovskeMaterske11aViacDni = MzdyVypocet.FondDni Then
                        DDSVypocet.VynimkaPrispevku = "D" '-Otcovská nad 11 dní
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lOtcovskeBezDavky11aViacDni = MzdyVypocet.FondDni Then
                        DDSVypocet.VynimkaPrispevku = "D" '-Otcovská nad 11 dní
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lNemoc11aViacDni + RozdelenaDlhodobaNepritomnostKalDni.lNepracovnyUraz11aViacDni + RozdelenaDlhodobaNepritomnostKalDni.lPracovnyUraz11aViacDni > MzdyVypocet.FondDni Then
                        DDSVypocet.VynimkaPrispevku = "C" 'Dlhodobá pracovná neschopnosť nad 11
                    Else
                        DDSVypocet.VynimkaPrispevku = "I"
                    End If
                End If
                DDSVypocet.PamDDsOid = AktualnyPamDDS.Oid
                ' Records are appended to the relationship's list, which is created on first use
                ' above.
                DictPamDDSVypocet(in_PracovnyPomer.Oid).Add(DDSVypocet)
            Next
        End If
        'SOLLATRA
        If in_PracovnyPomer.Parametre.PamSOLLATRA IsNot Nothing Then 'Podľa novely zakomponovanej od 1.1.2022 je prispevok zmieneny na konstantu, ze zamestnavatel ma povinnost prispievat do sollatra aj v pripade dpc.
            ' This is a fixed amount, set whenever a SOLLATRA is assigned, independent of the DDS
            ' contracts above.
            MzdyVypocet.PrispevokSOLLATRA = in_PracovnyPomer.Parametre.PamSOLLATRAVyskaPrispevku
        End If
        ' Writes the record back to the same dictionary entry, as the early exit does.
        DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid) = MzdyVypocet
    End Sub
#End Region

#Region "Minimálna mzda"
    ''' <summary>
    ''' Compares this month's pay items flagged as counting toward the minimum wage with a threshold
    ''' that depends on the kind of relationship. When they fall short, it adds the difference as an
    ''' M179 item, raises gross pay by it and logs a critical notice. Validation failures set
    ''' ErrorCode (-1 or -4), log a critical notice and return early.
    ''' </summary>
    Private Sub KontrolaMinimalnejMzdy(in_PracovnyPomer As tPamPracovnyPomer)
        Dim MzdyVypocet As PamMzdyVypocet = DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid)
        Dim MzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky.Item(in_PracovnyPomer.Oid)
        Dim Minimalkavypoctova As Decimal = 0
        Dim SucetMzdovychPoloziekNaVycisleniePrekarovych As Decimal = 0
        Dim MinimalnaHodinovaTarifa As Decimal = MinimalnaHodinovaSadzba(in_PracovnyPomer, False, False)
        ' Counts calendar working days in the month, passing the weekly workload divided by 5 as
        ' daily hours.
        Dim KalendarnePracovneDni As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracovnyPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), in_PracovnyPomer.Parametre.UvazokHodin / 5, False, False)
        ' Full-month entitlement at the minimum hourly tariff. Adding 0.004999999 before rounding
        ' to 2 places pushes any third decimal up to the next cent: for example, 19 days * 8 hours
        ' * 4.567 = 694.184 becomes 694.19, while 699.20 stays 699.20.
        Dim ZaklNarokNaMzdu As Decimal = Math.Round((KalendarnePracovneDni - Sviatky) * MzdyVypocet.PlanovanyDennyFond * MinimalnaHodinovaTarifa + 0.004999999, 2, MidpointRounding.AwayFromZero) 'Zaokruhovanie na 2 desatinné miesta

        ' For vocational training the threshold is half the minimum: half the hourly tariff per
        ' hour worked, or for monthly pay half the minimum monthly wage spread over working days
        ' of 8 hours.
        If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then
            If in_PracovnyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný Then
                Dim SucetBezPrekarov As Decimal = (MinimalnaHodinovaTarifa / 2) * MzdyVypocet.OdpracovaneHodiny
                SucetMzdovychPoloziekNaVycisleniePrekarovych = Math.Round(SucetBezPrekarov + 0.004999999, 2, MidpointRounding.AwayFromZero) 'Zaokruhovanie na 2 desatinné miesta
            Else
                ' Example: a minimum wage of 800 over 20 working days gives 400 / 160 = 2.5 per
                ' hour, so 60 hours give 150.00.
                Dim SucetBezPrekarov As Decimal = ((PamNastaveniaGlobal.MinimalnaMzda / 2) / (KalendarnePracovneDni * 8)) * MzdyVypocet.OdpracovaneHodiny
                SucetMzdovychPoloziekNaVycisleniePrekarovych = Math.Round(SucetBezPrekarov + 0.004999999, 2, MidpointRounding.AwayFromZero) 'Zaokruhovanie na 2 desatinné miesta
            End If
        Else
            ' Kinds whose enum name contains "ohod" are handled here. Monthly-paid ones are
            ' checked against worked days or hours; hourly-paid ones against hours times the
            ' minimum hourly tariff.
            If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru.ToString.Contains("ohod") Then
                If in_PracovnyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný Then 'ind. hod. + mesacne odmenovane = vozim vypocet aj podla odpracovanych hodin DOPLNOK od 1.1.2021 nada sa minimalna mzda pocitat aj podla odpracovanych hodin
                    ' Here the working-day count is taken with the planned daily fund as daily
                    ' hours; a zero result means the planning calendar has no shifts.
                    Dim PlanovanyDennyFond As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracovnyPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), MzdyVypocet.PlanovanyDennyFond, False, False)
                    ZaklNarokNaMzdu = Math.Ceiling(OdpracovaneHodiny * MinimalnaHodinovaTarifa * 100) / 100
                    If PlanovanyDennyFond = 0 Then
                        ErrorMessage = $"V plánovacom kalendári '{in_PracovnyPomer.Parametre?.PlanovaciKalendar?.PopisKalendara}' nie je vyplnená žiadna smena!"
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "V plánovacom kalendári nie je vyplnená žiadna smena!", True, "")
                        ErrorCode = -1
                        Return
                    End If
                    If in_PracovnyPomer.Parametre.UvazokHodin = 0 Then
                        ErrorMessage = $"Zamestnanec {in_PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie} nemá na pracovnom pomere č. {in_PracovnyPomer.Cislo} nastavený pracovný úväzok!"
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere nastavený pracovný úväzok!", True, "")
                        ErrorCode = -4
                        Return
                    End If
                    If in_PracovnyPomer.Parametre.UvazokHodinZP = 0 Then
                        ErrorMessage = $"Zamestnanec {in_PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie} nemá na pracovnom pomere č. {in_PracovnyPomer.Cislo} nastavený pracovný úväzok podľa ZP!"
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere nastavený pracovný úväzok podľa ZP!", True, "")
                        ErrorCode = -4
                        Return
                    End If
                    ' Ratio of the contracted weekly workload to the one under ZP; the two zero
                    ' checks above keep this division valid.
                    Dim UvazokKrateny As Decimal = in_PracovnyPomer.Parametre.UvazokHodin / in_PracovnyPomer.Parametre.UvazokHodinZP
                    ' A differing workload is checked per hour worked. An equal one, where the
                    ' ratio is 1, is checked by the share of planned days worked: for example, 15
                    ' of 20 days with a minimum wage of 800 gives 600.
                    If Not in_PracovnyPomer.Parametre.UvazokHodin = in_PracovnyPomer.Parametre.UvazokHodinZP Then
                        SucetMzdovychPoloziekNaVycisleniePrekarovych = Math.Round((OdpracovaneHodiny * MinimalnaHodinovaTarifa), 2, MidpointRounding.AwayFromZero)     'Zaokruhovanie na 2 desatinné miesta NOVELA 
                    Else
                        SucetMzdovychPoloziekNaVycisleniePrekarovych = (OdpracovaneDni / PlanovanyDennyFond) * PamNastaveniaGlobal.MinimalnaMzda * UvazokKrateny
                    End If
                Else 'čistý ind.hod. nevoziem žiadnu minimálku len násobím tarifu odpracovanými hodinami.
                    ' This threshold is not rounded, unlike the others.
                    SucetMzdovychPoloziekNaVycisleniePrekarovych = OdpracovaneHodiny * PamNastaveniaGlobal.MinHodinovaTarifa
                End If
            Else
                ' Hourly and piece-rate employees are compared with the full-month entitlement
                ' scaled by the share of planned hours actually worked. All other kinds are
                ' compared with the minimum tariff times hours worked.
                If in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný OrElse in_PracovnyPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
                    ' A zero product means no planned hours or a zero entitlement; without this
                    ' check the ratio below would divide by zero.
                    If (KalendarnePracovneDni - Sviatky) * MzdyVypocet.PlanovanyDennyFond * ZaklNarokNaMzdu = 0 Then
                        ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá nastavené smeny v plánovacom kalendári!", True, "")
                        ErrorCode = -4
                        Return
                    End If
                    ' Example: 76 of 152 planned hours gives 0.5, so an entitlement of 699.20
                    ' gives 349.60.
                    Dim TarifaVychodzi As Decimal = (MzdyVypocet.OdpracovaneHodiny / ((KalendarnePracovneDni - Sviatky) * MzdyVypocet.PlanovanyDennyFond))   'Vyhodil som zaokruhlovanie na celok
                    SucetMzdovychPoloziekNaVycisleniePrekarovych = Math.Round((TarifaVychodzi * ZaklNarokNaMzdu) + 0.004999999, 2, MidpointRounding.AwayFromZero) 'Zaokruhovanie na 2 desatinné miesta
                Else
                    SucetMzdovychPoloziekNaVycisleniePrekarovych = Math.Round((MinimalnaHodinovaTarifa * MzdyVypocet.OdpracovaneHodiny) + 0.004999999, 2, MidpointRounding.AwayFromZero) 'Zaokruhovanie na 2 desatinné miesta
                End If
            End If
        End If
        ' Only items of the processed Rok/Mesiac whose definition is flagged MinimalnaMzda count
        ' toward the minimum.
        Dim VSucinnyMzdovyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = MzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.MinimalnaMzda = True)
        Minimalkavypoctova = VSucinnyMzdovyVypocetPolozky.Sum(Function(c) c.Ciastka)
        Dim IsPrekarImposible As Boolean = True
        ' IsPrekarImposible is cleared only when pay falls short, hours were worked, the social
        ' insurance type is one of the five listed and no minimum-wage items exist at all; such
        ' employees get no top-up. The pipes around each code keep a partial code from matching.
        If Minimalkavypoctova < SucetMzdovychPoloziekNaVycisleniePrekarovych AndAlso MzdyVypocet.OdpracovaneHodiny > 0 Then
            If "|ZECD1N|,|ZECD2N|,|ZECD3N|,|ZECD4N|,|ZECDDPN|".Contains("|" & in_PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso Minimalkavypoctova = 0 Then
                IsPrekarImposible = False
            End If
        End If
        ' Nothing is added when no hours were worked.
        If IsPrekarImposible AndAlso MzdyVypocet.OdpracovaneHodiny > 0 Then
            Dim ZsvojMinMzdPolozku As PamMzdyVypocet = DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid)
            Dim Rozdiel As Decimal = SucetMzdovychPoloziekNaVycisleniePrekarovych - Minimalkavypoctova
            ' A shortfall of 0.01 or less, or a surplus, adds nothing. A larger shortfall is
            ' rounded up to whole cents, so 12.343 becomes 12.35.
            If Rozdiel > 0.01 Then
                Rozdiel = Math.Ceiling(Rozdiel * 100) / 100 'Zaokruhlime to
                TestVytvorenieMzdovejPolozky(MzdyVypocetPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M179", Nothing, 0, 0), Rozdiel, 0)
                ZsvojMinMzdPolozku.HrubaMzda += Rozdiel
                ' The M179 tag lets this notice past the suppression check in
                ' ZapisOznameniaPriVypocte.
                ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, $"Pozor, vypočítaný doplatok do minimálnej mzdy {Rozdiel} EUR!", True, "M179")
            End If
            ' ZsvojMinMzdPolozku is the same entry read at the start; it is written back with its
            ' raised gross pay.
            DictPamMzdyVypocet.Item(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid) = ZsvojMinMzdPolozku
        End If
    End Sub
#End Region

End Class
End Namespace
