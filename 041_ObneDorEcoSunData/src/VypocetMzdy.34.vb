' Builds the individual payroll result items for one employment contract and records calculation
' notices. Items are kept in per-contract lists held by the class's shared dictionaries, and most
' additions go through TestVytvorenieMzdovejPolozky, which merges amounts into an existing item
' with the same definition. The meal allowance, the hourly-rate absence and the supplementary
' pension (DDS) routines read and update these lists and the per-contract PamMzdyVypocet object.
' They rely on Rok, Mesiac, EditUOW and global settings already being set. Notices are written
' through their own units of work, which commit at once, separate from EditUOW.
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    'Slovník pamätového objektu obsahujúceho výsledky výpočtov


    Private Sub SpracujOstatneOdchylky_IbaPrerusenia(ByVal lPracovnyPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByVal lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal lPocetHodin As Decimal, ByVal lKodMzdovej As String)
        ' Hours are stored as the amount, and the item is always appended rather than merged.
        ' Calling this twice with the same code gives two separate items, unlike
        ' TestVytvorenieMzdovejPolozky.
        Dim lMzdyVypocetPolozka As New PamMzdyVypocetPolozky With {.Mesiac = Mesiac, .Rok = Rok, .Ciastka = lPocetHodin, .MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky(lKodMzdovej, Nothing, 0, 0)}
        lMzdyVypocetPolozky.Add(lMzdyVypocetPolozka)
    End Sub

#Region "Test na zapisovanie mzdových položiek"
    ''' <summary>
    ''' Adds an amount to the list so there is one item per definition. Matching is by object
    ''' reference, so definitions must come from the same session to merge. The amount is rounded to
    ''' 2 decimals away from zero before it is stored or added, so 12.345 becomes 12.35 and -12.345
    ''' becomes -12.35.
    ''' </summary>
    Private Sub TestVytvorenieMzdovejPolozky(ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByRef lDefMzdPolozka As tDefiniciaMzdovaPolozka, ByVal lCiastka As Decimal, Optional in_DniDov As Decimal = 0)

        Dim lHladanaMzdPolozka As tDefiniciaMzdovaPolozka = lDefMzdPolozka
        Dim SameMzdovaItems As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(A) A.MzdovaPolozka Is lHladanaMzdPolozka)
        Dim lMzdyVypocetPolozka As New PamMzdyVypocetPolozky
        If SameMzdovaItems.Count > 0 Then
            ' Only the first match is updated. If duplicates already exist, the later ones keep
            ' their own amounts.
            lMzdyVypocetPolozka = SameMzdovaItems(0)
            Dim lIndex = lMzdyVypocetPolozky.IndexOf(lMzdyVypocetPolozka)
            lMzdyVypocetPolozka.Ciastka += Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero)
            lMzdyVypocetPolozka.DniPriHodinyNahrady += in_DniDov
            ' Inserting the same object at lIndex pushes the original entry to lIndex + 1, and
            ' RemoveAt then drops it. The list ends up with the item still at its old position.
            lMzdyVypocetPolozky.Insert(lIndex, lMzdyVypocetPolozka)
            lMzdyVypocetPolozky.RemoveAt(lIndex + 1)
        Else
            ' With a Nothing definition, no new item is created.
            If lDefMzdPolozka IsNot Nothing Then
                lMzdyVypocetPolozka = New PamMzdyVypocetPolozky With {.Mesiac = Mesiac, .Rok = Rok, .Ciastka = Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero), .DniPriHodinyNahrady = in_DniDov, .MzdovaPolozka = lDefMzdPolozka}
                lMzdyVypocetPolozky.Add(lMzdyVypocetPolozka)
            End If
        End If
    End Sub
#End Region

#Region "Financny prispevok na stravu"
    ''' <summary>
    ''' Two separate advances are recorded. Both go through TestVytvorenieMzdovejPolozky, so a
    ''' repeated call adds to the same items instead of duplicating them.
    ''' </summary>
    Private Sub SpracujFinancnyPrispevokNaStravu(ByVal in_PracovnyPomer As tPamPracovnyPomer)
        Dim CiastkaPrispevku As Decimal
        Dim lDefMzdPolozka As tDefiniciaMzdovaPolozka

        Dim lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracovnyPomer.Oid)

        ' The M3_981 item is only written when the global setting is on and the meal method is not
        ' the electronic card. A zero advance writes nothing.
        If PamNastaveniaGlobal.PrispNaStravuSoMzdou AndAlso in_PracovnyPomer.Parametre.PrispevokNaStravuSposob <> enumSposobStravovania.Elektronická_stravovacia_karta Then
            CiastkaPrispevku = DajZalohuPrispevkuNaStravu(EditUOW, in_PracovnyPomer, True)
            If CiastkaPrispevku <> 0 Then
                lDefMzdPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3_981", Nothing, 0, 0)
                TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, CiastkaPrispevku)
            End If
        End If

        ' This second advance, stored as M3_288, is queried whatever the setting and method are.
        CiastkaPrispevku = DajZalohuPrispevkuNaStravu(EditUOW, in_PracovnyPomer, False)
        If CiastkaPrispevku <> 0 Then
            lDefMzdPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3_288", Nothing, 0, 0)
            TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, CiastkaPrispevku)
        End If
    End Sub
#End Region

#Region "Casova odchylka zmien hod sadzby"
    ''' <summary>
    ''' Writes two items. The first holds the hours from Hodnota1 under the linked time-based
    ''' definition. The second holds their value under lDefMzdPolozka. The value is returned to the
    ''' caller through lHodnota and is added to gross pay only for definitions flagged HrubaMzda.
    ''' </summary>
    Private Sub SpracujCasovuOdchylkuZminHodSadzby(ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByRef lDefMzdPolozka As tDefiniciaMzdovaPolozka, ByRef lHodnota As Decimal, ByRef lOdchylkaCiastka As tPamOdchylky, ByVal in_Percento As Decimal)
        Dim DefMzdPolozkaOdchylka As tDefiniciaMzdovaPolozka
        ' The linked definition is reloaded from EditUOW by Oid. The merge in
        ' TestVytvorenieMzdovejPolozky compares references, so this keeps items from the same
        ' session together.
        DefMzdPolozkaOdchylka = EditUOW.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Oid=?", lDefMzdPolozka.CasovaMzdovaPolozka.Oid))
        TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, DefMzdPolozkaOdchylka, lOdchylkaCiastka.Hodnota1)

        Dim lPercento As Decimal = in_Percento / 100
        ' The rate is rounded up to whole cents. Example: minimum tariff 4.123 at 50 % gives
        ' 2.0615, then 206.15, ceiling 207, so the rate is 2.07. Ten hours then give 20.70.
        Dim lHodinSadzba As Decimal = Math.Ceiling(PamNastaveniaGlobal.MinHodinovaTarifa * lPercento * 100) / 100
        lHodnota = Math.Round(lOdchylkaCiastka.Hodnota1 * lHodinSadzba, 2, MidpointRounding.AwayFromZero)
        TestVytvorenieMzdovejPolozky(lMzdyVypocetPolozky, lDefMzdPolozka, lHodnota)
        If lDefMzdPolozka.HrubaMzda Then
            lMzdyVypocet.HrubaMzda += lHodnota
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Returns the hourly supplement rate, rounded to 4 decimals. The percentage comes from
    ''' Hodnota2. If that is 0, it is chosen from the deviation code and the calculation period.
    ''' </summary>
    Private Function VratSadzbuPreVzpocetPriplatku(ByVal in_PracovnyPomer As tPamPracovnyPomer, ByVal lOdchylkaCiastka As tPamOdchylky) As Decimal
        Dim lSadzbaPriplatku As Decimal = 0
        Dim lPercento As Decimal = lOdchylkaCiastka.Hodnota2
        ' ObdobieRokMesiac is compared as a year*100+month number. For the listed codes, periods
        ' before 201901 and unknown codes leave the percentage at 0, so the rate becomes 0.
        If lPercento = 0 Then
            Select Case lOdchylkaCiastka.Odchylka.Kod
                Case "1040"
                    Select Case True
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso EditUOW.AplikaciaData.ROT.ObdobieRokMesiac <= 201904
                            lPercento = 30
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201905
                            lPercento = 40
                    End Select
                Case "10312", "10313"
                    Select Case True
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso EditUOW.AplikaciaData.ROT.ObdobieRokMesiac <= 201904
                            lPercento = 25
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201905
                            lPercento = 50
                    End Select
                Case "1491"
                    Select Case True
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201901
                            lPercento = 20
                    End Select
                Case "11312", "11313"
                    Select Case True
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201901 AndAlso EditUOW.AplikaciaData.ROT.ObdobieRokMesiac <= 201904
                            lPercento = 50
                        Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201905
                            lPercento = 100
                    End Select
            End Select
        End If

        ' Budget and contribution organisations take the percentage of the hourly equivalent of
        ' TarifnaMzda. Others take it of the global minimum hourly tariff.
        If (TypVlastnejOrganizacie = EnumTypOrganizacie.Prispevkova_organizacia OrElse TypVlastnejOrganizacie = EnumTypOrganizacie.Rozpoctova_organizacia) Then
            Select Case in_PracovnyPomer.Parametre.UvazokHodin
                ' Fixed monthly hour counts are used for the three usual weekly loads. Example: 40
                ' % with TarifnaMzda 1000 at 40 hours gives 0.4 * 1000 / 174 = 2.29885…, stored as
                ' 2.2989.
                Case 40
                    lSadzbaPriplatku = Math.Round(lPercento / 100 * TarifnaMzda / 174, 4, MidpointRounding.AwayFromZero)
                Case 38.75
                    lSadzbaPriplatku = Math.Round(lPercento / 100 * TarifnaMzda / 168, 4, MidpointRounding.AwayFromZero)
                Case 37.5
                    lSadzbaPriplatku = Math.Round(lPercento / 100 * TarifnaMzda / 163, 4, MidpointRounding.AwayFromZero)
                Case Else
                    ' With no tariff wage, this falls back to the global minimum hourly tariff
                    ' even for these organisations.
                    If TarifnaMzda = 0 Then
                        lSadzbaPriplatku = Math.Round(lPercento / 100 * PamNastaveniaGlobal.MinHodinovaTarifa, 4, MidpointRounding.AwayFromZero)
                    Else
                        If in_PracovnyPomer.Parametre.UvazokHodin = 0 Then
                            ' A missing weekly load is logged as a critical notice, and the rate
                            ' returns 0 instead of dividing by zero.
                            ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnnec nemá na pracovnom pomere uvedený týždenný úväzok!", True)
                            lSadzbaPriplatku = 0
                        Else
                            ' The monthly hours are the weekly load times 4.348, truncated by Int.
                            ' Example: 30 hours gives 130.44, which becomes 130, so 20 % of 1000
                            ' gives 1000 / 130 * 0.2 = 1.5385. The math runs in Double and is
                            ' converted back to Decimal.
                            lSadzbaPriplatku = CDec(Math.Round(CDbl(lPercento / 100) * (CDbl(TarifnaMzda) / Int(CDbl(in_PracovnyPomer.Parametre.UvazokHodin) * 4.348)), 4, MidpointRounding.AwayFromZero)) 'mesaca 2022 chybalo vyzaturovanie
                        End If
                    End If
            End Select

        Else
            lSadzbaPriplatku = Math.Round(lPercento / 100 * PamNastaveniaGlobal.MinHodinovaTarifa, 4, MidpointRounding.AwayFromZero)
        End If
        Return lSadzbaPriplatku
    End Function

#Region "Logovanie oznamov do tPamOznameniaVypocet"
    ''' <summary>
    ''' Stores one notice for the contract and period. Each call opens and commits its own unit of
    ''' work, so the notice persists regardless of what later happens to EditUOW.
    ''' </summary>
    Public Sub ZapisOznameniaPriVypocte(ByVal in_PracovnyPomer As tPamPracovnyPomer, ByVal lRok As Integer, ByVal lMesiac As Integer, ByVal lTextOznamenia As String, Optional ByVal lKritickyOznam As Boolean = False, Optional in_MzdovaPolozka As String = "")
        ' Notices are suppressed for employment type "009" when the employee's health status is
        ' one of the two invalidity pension bands or the old-age pension status. The exception is
        ' when the payroll item text contains "M179".
        If Not in_MzdovaPolozka.Contains("M179") AndAlso in_PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" AndAlso
                 (in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent Or in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent Or in_PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca) Then
            Exit Sub
        End If

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lOznam As New tPamOznameniaVypocet(uow)
            ' With no contract, the notice is saved without a contract number or employee name.
            If Not IsNothing(in_PracovnyPomer) Then
                lOznam.PracPomerCislo = in_PracovnyPomer.Cislo
                lOznam.Zamestnanec = in_PracovnyPomer.Zamestnanec.CeleMeno
            End If
            lOznam.iMesiac = lMesiac
            lOznam.iRok = lRok
            lOznam.Oznam = lTextOznamenia
            lOznam.KritickaChyba = lKritickyOznam
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Works like ZapisOznameniaPriVypocte but is keyed by employee only. It has no suppression
    ''' rule.
    ''' </summary>
    Public Sub ZapisOznameniaPriVypocteZamestnanec(ByVal in_Zamestnanec As tPamKmen, ByVal lRok As Integer, ByVal lMesiac As Integer, ByVal lTextOznamenia As String, Optional ByVal lKritickyOznam As Boolean = False)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lOznam As New tPamOznameniaVypocet(uow)
            If Not IsNothing(in_Zamestnanec) Then
                ' A contract number of 0 marks the notice as not tied to a specific contract.
                lOznam.PracPomerCislo = 0
                lOznam.Zamestnanec = in_Zamestnanec.CeleMeno
            End If
            lOznam.iMesiac = lMesiac
            lOznam.iRok = lRok
            lOznam.Oznam = lTextOznamenia
            lOznam.KritickaChyba = lKritickyOznam
            lOznam.SaveAndCommit()
        End Using
    End Sub

#End Region

#Region "Dodatkové sporenie DDS"

    ''' <summary>
    ''' Calculates employee and employer supplementary pension contributions for the month. It
    ''' accumulates them on the contract's PamMzdyVypocet and appends one PamDDSVypocet per valid
    ''' DDS agreement to DictPamDDSVypocet.
    ''' </summary>
    Private Sub VypocetDDS(ByVal in_PracovnyPomer As tPamPracovnyPomer)
        Dim lPamMzdyVypocet As PamMzdyVypocet
        Dim PlatnostPamDDSod As Date
        Dim PlatnostPamDDSdo As Date
        Dim CriteriaPamDDSplatnostod As CriteriaOperator
        Dim PamDDS As tPamDDS
        Dim CiastkaDDSzamestnanec As Decimal
        Dim CiastkaDDSzamestnavatel As Decimal
        Dim suctCiastkaDDSzamestnanec As Decimal
        Dim suctCiastkaDDSzamestnavatel As Decimal
        Dim DispPamDDS As tPamDDS
        Dim sumaDDSDavky As Decimal


        lPamMzdyVypocet = DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid)
        ' Totals are reset first so that repeated runs do not accumulate across calls.
        lPamMzdyVypocet.DDSZamestnavatel = 0
        lPamMzdyVypocet.DDSZamestnanec = 0
        ' With no hours worked and no gross pay, the totals stay at zero, no DDS breakdown rows
        ' are added, and the object is stored back before leaving.
        If lPamMzdyVypocet.OdpracovaneHodiny = 0 AndAlso lPamMzdyVypocet.HrubaMzda = 0 Then
            DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid) = lPamMzdyVypocet
            Exit Sub
        End If
        If in_PracovnyPomer.PamDDS.Count > 0 Then
            PlatnostPamDDSod = New Date(Rok, Mesiac, 1)
            ' Builds the first day of the next month, which rolls into January of the next year
            ' when Mesiac equals PamCas_PVsNahradouNesledovane. Subtracting one day then gives the
            ' last day of the current month.
            PlatnostPamDDSdo = New Date(CInt(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok)), CInt(IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1)), 1)
            PlatnostPamDDSdo = PlatnostPamDDSdo.AddDays(-1)


            ' Selects agreements whose validity overlaps the month: they start on or before its
            ' last day and end on or after its first day, or have no end.
            CriteriaPamDDSplatnostod = CriteriaOperator.Parse("PlatnostOd<=? And(PlatnostDo>=? Or Isnull(PlatnostDo))", PlatnostPamDDSdo, PlatnostPamDDSod)
            If IsNothing(in_PracovnyPomer.PamDDS.Criteria) Then
                in_PracovnyPomer.PamDDS.Criteria = CriteriaPamDDSplatnostod
            Else
                ' The new condition is ANDed onto any criteria already on the collection instead
                ' of replacing them.
                in_PracovnyPomer.PamDDS.Criteria = in_PracovnyPomer.PamDDS.Criteria And CriteriaPamDDSplatnostod
            End If
            ' The breakdown list is created once per contract. Later runs append to it.
            If Not DictPamDDSVypocet.ContainsKey(in_PracovnyPomer.Oid) Then DictPamDDSVypocet.Add(in_PracovnyPomer.Oid, New List(Of PamDDSVypocet))


            suctCiastkaDDSzamestnanec = 0
            suctCiastkaDDSzamestnavatel = 0
            sumaDDSDavky = 0

            For Each PamDDS In in_PracovnyPomer.PamDDS
                DispPamDDS = EditUOW.FindObject(Of tPamDDS)(CriteriaOperator.Parse("Oid=?", PamDDS.Oid))
                CiastkaDDSzamestnanec = 0
                CiastkaDDSzamestnavatel = 0
                ' Sums this month's items whose code contains "M2_701". These benefits are added
                ' to gross pay to form the base for percentage contributions.
                sumaDDSDavky = DictPamMzdyVypocetPolozky(in_PracovnyPomer.Oid).FindAll(Function(C) C.Rok = Rok And C.Mesiac = Mesiac And C.MzdovaPolozka.Kod.Contains("M2_701")).Sum(Function(C) C.Ciastka)

                ' Example: gross pay 1200 plus 100 in benefits at 3 % gives 1300 / 100 * 3 =
                ' 39.00.
                If PamDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy Then CiastkaDDSzamestnanec = Math.Round((lPamMzdyVypocet.HrubaMzda + sumaDDSDavky) / 100 * PamDDS.HodnotaZamestnanec, 2, MidpointRounding.AwayFromZero)
                If PamDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy Then CiastkaDDSzamestnanec = PamDDS.HodnotaZamestnanec
                If PamDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy Then CiastkaDDSzamestnavatel = Math.Round((lPamMzdyVypocet.HrubaMzda + sumaDDSDavky) / 100 * PamDDS.HodnotaZamestnavatel, 2, MidpointRounding.AwayFromZero)
                If PamDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy Then CiastkaDDSzamestnavatel = PamDDS.HodnotaZamestnavatel
                ' Once the employee contributes anything, the employer contribution is raised to
                ' at least the agreement's minimum.
                If lPamMzdyVypocet.DDSZamestnanec + CiastkaDDSzamestnanec > 0 AndAlso CiastkaDDSzamestnavatel < PamDDS.MinHodnotaZamtel Then CiastkaDDSzamestnavatel = PamDDS.MinHodnotaZamtel
                Dim PamDDSVypocet As New PamDDSVypocet
                ' A contribution is accepted only if gross pay still covers all employee
                ' contributions so far, including this one. The recorded base is gross pay without
                ' the benefits.
                If lPamMzdyVypocet.HrubaMzda >= lPamMzdyVypocet.DDSZamestnanec + CiastkaDDSzamestnanec Then
                    lPamMzdyVypocet.DDSZamestnanec += CiastkaDDSzamestnanec
                    lPamMzdyVypocet.DDSZamestnavatel += CiastkaDDSzamestnavatel
                    PamDDSVypocet.CiastkaZamestnanec = CiastkaDDSzamestnanec
                    PamDDSVypocet.CiastkaZamestnavatel = CiastkaDDSzamestnavatel
                    PamDDSVypocet.VymeriavaciZaklad = lPamMzdyVypocet.HrubaMzda
                    PamDDSVypocet.VynimkaPrispevku = " "
                Else
                    ' When the contribution is not covered, the row carries zeros and an exception
                    ' code. "D" is used when maternity or paternity absence of 11+ days fills the
                    ' whole day fund. "C" is used when sickness and injuries of 11+ days together
                    ' exceed it. Otherwise the code is "I". The first matching test wins.
                    PamDDSVypocet.CiastkaZamestnanec = 0
                    PamDDSVypocet.CiastkaZamestnavatel = 0
                    PamDDSVypocet.VymeriavaciZaklad = 0
                    If RozdelenaDlhodobaNepritomnostKalDni.lMaterskaDovolenka11aViacDni = lPamMzdyVypocet.FondDni Then
                        PamDDSVypocet.VynimkaPrispevku = "D"
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lOtcovskeMaterske11aViacDni = lPamMzdyVypocet.FondDni Then
                        PamDDSVypocet.VynimkaPrispevku = "D"
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lOtcovskeBezDavky11aViacDni = lPamMzdyVypocet.FondDni Then
                        PamDDSVypocet.VynimkaPrispevku = "D"
                    ElseIf RozdelenaDlhodobaNepritomnostKalDni.lNemoc11aViacDni + RozdelenaDlhodobaNepritomnostKalDni.lNepracovnyUraz11aViacDni + RozdelenaDlhodobaNepritomnostKalDni.lPracovnyUraz11aViacDni > lPamMzdyVypocet.FondDni Then
                        PamDDSVypocet.VynimkaPrispevku = "C"
                    Else
                        PamDDSVypocet.VynimkaPrispevku = "I"
                    End If
                End If

                ' The agreement is identified by the Oid of the copy loaded from EditUOW.
                PamDDSVypocet.PamDDsOid = DispPamDDS.Oid
                DictPamDDSVypocet(in_PracovnyPomer.Oid).Add(PamDDSVypocet)
            Next
        End If
        ' The SOLLATRA contribution is overwritten only when a SOLLATRA is set on the parameters.
        If in_PracovnyPomer.Parametre.PamSOLLATRA IsNot Nothing Then
            lPamMzdyVypocet.PrispevokSOLLATRA = in_PracovnyPomer.Parametre.PamSOLLATRAVyskaPrispevku
        End If
        ' Stores the object back under its employee and contract keys so that the updated DDS
        ' totals are kept.
        DictPamMzdyVypocet(in_PracovnyPomer.Zamestnanec.Oid).Item(in_PracovnyPomer.Oid) = lPamMzdyVypocet
    End Sub

#End Region
End Class
