Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Pu
''' <summary>
''' The calculation behind the general ledger prints (TlacakPuHlavnaKniha): the general ledger, the internal income
''' statement and balance sheet (also by cost centre), the accounting result (HV) and its tax adjustments, the overview of
''' non-tax costs and revenues and the inventory of accounts.
''' Written from its only caller (s13 g012e), after 041's VypocetTlacakSaldo (uow + prehladDokladovCollection). It reads
''' the ledger tHlavnaKniha: one row per account (and cost centre) with the opening period 00 and the periods 01-12
''' (MaDatNN, DalNN, PocstavNN, OkStavNN; balances on the account's side, see tHlavnaKniha.NapocitajRozdiely).
''' </summary>
Partial Public Class VypocetTlacakHlavnaKniha
    Public uow As UnitOfWorkEcoSun
    ''' <summary>The rows of the ledger prints (tTlacakHlavnaKniha), filled by the Vypocet... methods that take no collection.</summary>
    Public prehladDokladovCollection As XPCollectionSunDisplay

    ''' <summary>Income tax accounts (591 due, 592 deferred, 595 additional levies): the cost of "HV po zaúčtovaní dane".</summary>
    Private Shared ReadOnly UctyDaneZPrijmov As String() = {"591", "592", "595"}

    Public Sub New(uowVypocet As UnitOfWorkEcoSun)
        uow = uowVypocet
    End Sub

#Region "Hlavná kniha a interné výkazy (tTlacakHlavnaKniha)"
    ''' <summary>General ledger. typHK is the radio index: 0 analytic accounts, 1 synthetic accounts.</summary>
    Public Sub VypocetHlavnaKniha(typHK As Integer, zoznamTypovUctu As List(Of eTypUctu), zoznamObdobi As List(Of Integer), poStrediskach As Object, zoznamStredisk As List(Of String), textObdobia As String)
        NaplnHlavnuKnihu(typHK = 1, zoznamTypovUctu, Nothing, zoznamObdobi, JePravda(poStrediskach), zoznamStredisk, "Hlavná kniha", textObdobia)
    End Sub

    ''' <summary>Internal income statement: cost and revenue accounts.</summary>
    Public Sub VypocetInternaVysledovka(typHK As Integer, zoznamTypovUctu As List(Of eTypUctu), zoznamObdobi As List(Of Integer), poStrediskach As Object, zoznamStredisk As List(Of String), textObdobia As String)
        NaplnHlavnuKnihu(typHK = 1, zoznamTypovUctu, {eTypUctu.Nákladový, eTypUctu.Výnosový}, zoznamObdobi, JePravda(poStrediskach), zoznamStredisk, "Interná výsledovka", textObdobia)
    End Sub

    ''' <summary>Internal income statement split by cost centre.</summary>
    Public Sub VypocetInternaVysledovkaPoHS(typHK As Integer, zoznamTypovUctu As List(Of eTypUctu), zoznamObdobi As List(Of Integer), poStrediskach As Object, zoznamStredisk As List(Of String), textObdobia As String)
        NaplnHlavnuKnihu(typHK = 1, zoznamTypovUctu, {eTypUctu.Nákladový, eTypUctu.Výnosový}, zoznamObdobi, True, zoznamStredisk, "Interná výsledovka po HS", textObdobia)
    End Sub

    ''' <summary>Internal balance sheet: asset and liability accounts.</summary>
    Public Sub VypocetInternaSuvaha(typHK As Integer, zoznamTypovUctu As List(Of eTypUctu), zoznamObdobi As List(Of Integer), poStrediskach As Object, zoznamStredisk As List(Of String), textObdobia As String)
        NaplnHlavnuKnihu(typHK = 1, zoznamTypovUctu, {eTypUctu.Aktívny, eTypUctu.Pasívny}, zoznamObdobi, JePravda(poStrediskach), zoznamStredisk, "Interná súvaha", textObdobia)
    End Sub

    ''' <summary>Internal balance sheet split by cost centre.</summary>
    Public Sub VypocetInternaSuvahaPoHS(typHK As Integer, zoznamTypovUctu As List(Of eTypUctu), zoznamObdobi As List(Of Integer), poStrediskach As Object, zoznamStredisk As List(Of String), textObdobia As String)
        NaplnHlavnuKnihu(typHK = 1, zoznamTypovUctu, {eTypUctu.Aktívny, eTypUctu.Pasívny}, zoznamObdobi, True, zoznamStredisk, "Interná súvaha po HS", textObdobia)
    End Sub

    ''' <summary>
    ''' Inventory of accounts: each account's book balance (Uctovnystav) at the inventory date, i.e. the closing balance of
    ''' the period holding the date (the opening balance before the year, period 12 after it). SkutocnyStav, the counted
    ''' state, is left 0 for the inventory to fill in.
    ''' </summary>
    Public Sub VypocetInventarizaciaUctov(datumInventarizacie As Date)
        Dim appRok = uow.AplikaciaData.ROT.AppRok
        Dim obdobie As Integer
        If Not appRok.TryObdobieZDatumu(datumInventarizacie, obdobie) Then
            obdobie = If(datumInventarizacie < appRok.ZaciatokObdobia(1), 0, 12)
        End If
        obdobie = Math.Min(Math.Max(obdobie, 0), 12)
        Dim riadky As New SortedDictionary(Of String, tTlacakHlavnaKniha)
        For Each hk In NacitajHlavnuKnihu(Nothing, Nothing)
            If hk.Ucet Is Nothing Then Continue For
            Dim riadok As tTlacakHlavnaKniha = Nothing
            If Not riadky.TryGetValue(hk.Ucet.Ucet, riadok) Then
                riadok = NovyRiadok(hk.Ucet, False, Nothing, "Inventarizácia účtov", $"k {datumInventarizacie:d.M.yyyy}")
                riadky.Add(hk.Ucet.Ucet, riadok)
            End If
            riadok.Uctovnystav += Hodnota(hk, "OkStav", obdobie)
        Next
        prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakHlavnaKniha), False)
        For Each riadok In riadky.Values
            If riadok.Uctovnystav <> 0 Then prehladDokladovCollection.Add(riadok)
        Next
    End Sub

    ''' <summary>
    ''' One print row per account (synthetic or analytic), and per cost centre when poHS, summed over the ledger rows of the
    ''' accounts of the chosen types (of the default types when none is chosen) and of the chosen cost centres.
    ''' </summary>
    Private Sub NaplnHlavnuKnihu(syntetika As Boolean, zoznamTypovUctu As List(Of eTypUctu), predvoleneTypy As eTypUctu(), zoznamObdobi As List(Of Integer), poHS As Boolean, zoznamStredisk As List(Of String), nadpis As String, podnadpis As String)
        Dim typy As New List(Of eTypUctu)
        If zoznamTypovUctu IsNot Nothing AndAlso zoznamTypovUctu.Count > 0 Then
            typy.AddRange(zoznamTypovUctu)
        ElseIf predvoleneTypy IsNot Nothing Then
            typy.AddRange(predvoleneTypy)
        End If
        Dim obdOd = zoznamObdobi.Min, obdDo = zoznamObdobi.Max
        Dim riadky As New SortedDictionary(Of String, tTlacakHlavnaKniha)
        For Each hk In NacitajHlavnuKnihu(zoznamStredisk, Nothing)
            Dim ucet = hk.Ucet
            If ucet Is Nothing Then Continue For
            If typy.Count > 0 AndAlso Not typy.Contains(ucet.Typ) Then Continue For
            Dim hs = If(poHS, hk.HS, Nothing)
            Dim cisloUctu = If(syntetika AndAlso ucet.Syntetika IsNot Nothing, ucet.Syntetika.Ucet, ucet.Ucet)
            Dim kluc = cisloUctu & "|" & If(hs Is Nothing, "", hs.Cislo)
            Dim riadok As tTlacakHlavnaKniha = Nothing
            If Not riadky.TryGetValue(kluc, riadok) Then
                riadok = NovyRiadok(ucet, syntetika, hs, nadpis, podnadpis)
                riadky.Add(kluc, riadok)
            End If
            Pripocitaj(riadok, hk, obdOd, obdDo)
        Next
        prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakHlavnaKniha), False)
        For Each riadok In riadky.Values
            prehladDokladovCollection.Add(riadok)
        Next
    End Sub

    Private Function NovyRiadok(ucet As tUcetAnalytika, syntetika As Boolean, hs As tHS, nadpis As String, podnadpis As String) As tTlacakHlavnaKniha
        Dim r As New tTlacakHlavnaKniha(uow)
        r.NadpisReport = nadpis
        r.NadpisStrana = nadpis
        r.PodnadpisReport = podnadpis
        Dim synt = ucet.Syntetika
        If syntetika AndAlso synt IsNot Nothing Then
            r.Ucet = synt.Ucet
            r.NazovUctu = synt.Nazov
            r.NazovUctuEN = synt.NazovJazyk1
            r.NazovUctuDE = synt.NazovJazyk2
            r.TypUctu = synt.Typ
        Else
            r.Ucet = ucet.Ucet
            r.NazovUctu = ucet.Nazov
            r.NazovUctuEN = ucet.NazovJazyk1
            r.NazovUctuDE = ucet.NazovJazyk2
            r.TypUctu = ucet.Typ
        End If
        r.TypUctuSkratka = ObneDor.Fw.Data.EnumHelper.GetDescription(r.TypUctu)
        If synt IsNot Nothing Then
            r.UcetSyntetika = synt.Ucet
            r.NazovUctuSyntetika = synt.Nazov
            r.NazovUctuSyntetikaEN = synt.NazovJazyk1
            r.NazovUctuSyntetikaDE = synt.NazovJazyk2
            r.TypUctuSyntetika = synt.Typ
        Else
            r.UcetSyntetika = r.Ucet
            r.NazovUctuSyntetika = r.NazovUctu
            r.NazovUctuSyntetikaEN = r.NazovUctuEN
            r.NazovUctuSyntetikaDE = r.NazovUctuDE
            r.TypUctuSyntetika = r.TypUctu
        End If
        r.TypUctuSyntetikaSkratka = ObneDor.Fw.Data.EnumHelper.GetDescription(r.TypUctuSyntetika)
        r.UctTrieda = Left(If(r.Ucet, ""), 1)
        r.PrvyZnakUctu = r.UctTrieda
        r.SledovatHS = ucet.SledovatHS
        If hs IsNot Nothing Then
            r.CisloHS = hs.Cislo
            r.CisloNazovHS = hs.CisloNazov
        End If
        Return r
    End Function

    ''' <summary>
    ''' Adds one ledger row: the balances OkStav00-12, the turnovers Obrat01-12 (Má dať - Dal), and for the chosen periods
    ''' obdOd..obdDo the opening balance, the debits and credits, the closing balance, the year-to-date figures (from period 01
    ''' to obdDo) and the year-end balance, as tHlavnaKniha's ...AktObd members compute them.
    ''' </summary>
    Private Sub Pripocitaj(r As tTlacakHlavnaKniha, hk As tHlavnaKniha, obdOd As Integer, obdDo As Integer)
        For i = 0 To 12
            Dim nazov = "OkStav" & i.ToString("00")
            r.SetMemberValue(nazov, CDec(r.GetMemberValue(nazov)) + Hodnota(hk, "OkStav", i))
        Next
        For i = 1 To 12
            Dim nazov = "Obrat" & i.ToString("00")
            r.SetMemberValue(nazov, CDec(r.GetMemberValue(nazov)) + Hodnota(hk, "MaDat", i) - Hodnota(hk, "Dal", i))
        Next
        If obdOd > 0 Then r.PocstavAktObd += Hodnota(hk, "Pocstav", obdOd)
        For i = obdOd To obdDo
            r.MaDatAktObd += Hodnota(hk, "MaDat", i)
            r.DalAktObd += Hodnota(hk, "Dal", i)
        Next
        For i = 1 To obdDo
            r.RokMaDatAktObd += Hodnota(hk, "MaDat", i)
            r.RokDalAktObd += Hodnota(hk, "Dal", i)
            r.RokObratAktObd += Hodnota(hk, "MaDat", i) - Hodnota(hk, "Dal", i)
        Next
        r.OkStavAktObd += Hodnota(hk, "OkStav", obdDo)
        r.KonecnyStavObdobie += Hodnota(hk, "OkStav", obdDo)
        r.KonecnyStav += Hodnota(hk, "OkStav", 12)
    End Sub
#End Region

#Region "Hospodársky výsledok (tTlacak: Pole1 text, Pole2 obdobie, PoleD1 suma)"
    ''' <summary>
    ''' The accounting result for the chosen periods: revenues, costs and their difference. For the print
    ''' PU_HV_NedanNakladVynos (indexTlace) also the non-tax costs (added) and non-tax revenues (taken off), i.e. the
    ''' accounts marked NedanoveNV, and the result so adjusted.
    ''' </summary>
    Public Sub VypocetUctovnyHospodarskyVysledok(kolekcia As XPCollectionSunDisplay, zoznamObdobi As List(Of Integer), zoznamStredisk As List(Of String), textObdobia As String, kriteriaHS As CriteriaOperator, indexTlace As Integer)
        Dim riadky = NacitajHlavnuKnihu(Nothing, kriteriaHS)
        Dim obdOd = zoznamObdobi.Min, obdDo = zoznamObdobi.Max
        Dim vynosy = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Výnosový)
        Dim naklady = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Nákladový)
        Dim hv = vynosy - naklady
        PridajRiadok(kolekcia, 1, "Výnosy", textObdobia, vynosy)
        PridajRiadok(kolekcia, 2, "Náklady", textObdobia, naklady)
        PridajRiadok(kolekcia, 3, "Účtovný hospodársky výsledok", textObdobia, hv)
        If indexTlace = ObdobiaPuStaleTlace.PU_HV_NedanNakladVynos Then
            Dim nedanNaklady = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Nákladový AndAlso u.NedanoveNV)
            Dim nedanVynosy = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Výnosový AndAlso u.NedanoveNV)
            PridajRiadok(kolekcia, 4, "Nedaňové náklady (+)", textObdobia, nedanNaklady)
            PridajRiadok(kolekcia, 5, "Nedaňové výnosy (-)", textObdobia, nedanVynosy)
            PridajRiadok(kolekcia, 6, "HV upravený o nedaňové náklady a výnosy", textObdobia, hv + nedanNaklady - nedanVynosy)
        End If
    End Sub

    ''' <summary>
    ''' The result before and after the income tax booked on the tax accounts (591, 592, 595) in the chosen periods.
    ''' </summary>
    Public Sub VypocetHospodarskyVysledokZauctDan(kolekcia As XPCollectionSunDisplay, zoznamObdobi As List(Of Integer), zoznamStredisk As List(Of String), textObdobia As String, kriteriaHS As CriteriaOperator, indexTlace As Integer)
        Dim riadky = NacitajHlavnuKnihu(Nothing, kriteriaHS)
        Dim obdOd = zoznamObdobi.Min, obdDo = zoznamObdobi.Max
        Dim vynosy = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Výnosový)
        Dim naklady = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Nákladový AndAlso Not JeUcetDane(u))
        Dim dan = Suma(riadky, obdOd, obdDo, Function(u) u.Typ = eTypUctu.Nákladový AndAlso JeUcetDane(u))
        PridajRiadok(kolekcia, 1, "Výnosy", textObdobia, vynosy)
        PridajRiadok(kolekcia, 2, "Náklady bez dane z príjmov", textObdobia, naklady)
        PridajRiadok(kolekcia, 3, "HV pred zdanením", textObdobia, vynosy - naklady)
        PridajRiadok(kolekcia, 4, "Daň z príjmov", textObdobia, dan)
        PridajRiadok(kolekcia, 5, "HV po zaúčtovaní dane", textObdobia, vynosy - naklady - dan)
    End Sub

    ''' <summary>
    ''' The non-tax costs and revenues (accounts marked NedanoveNV): one row per account into vystup, with the account,
    ''' its name and type (Pole1-3), the period text (Pole4), the amount of the chosen periods (PoleD1) and year-to-date (PoleD2).
    ''' </summary>
    Public Sub PrehladNedanovychVynosovANakladov(kolekcia As XPCollectionSunDisplay, zoznamObdobi As List(Of Integer), zoznamStredisk As List(Of String), textObdobia As String, kriteriaHS As CriteriaOperator, vystup As XPCollectionSunDisplay)
        Dim obdOd = zoznamObdobi.Min, obdDo = zoznamObdobi.Max
        Dim poUctoch = NacitajHlavnuKnihu(Nothing, kriteriaHS).
            Where(Function(h) h.Ucet IsNot Nothing AndAlso h.Ucet.NedanoveNV AndAlso (h.Ucet.Typ = eTypUctu.Nákladový OrElse h.Ucet.Typ = eTypUctu.Výnosový)).
            GroupBy(Function(h) h.Ucet).OrderBy(Function(g) g.Key.Ucet)
        Dim poradie = 0
        For Each skupina In poUctoch
            Dim ucet = skupina.Key
            Dim riadok As New tTlacak(kolekcia.Session)
            poradie += 1
            riadok.PoleCisloPP = poradie
            riadok.Pole1 = ucet.Ucet
            riadok.Pole2 = ucet.Nazov
            riadok.Pole3 = ObneDor.Fw.Data.EnumHelper.GetDescription(ucet.Typ)
            riadok.Pole4 = textObdobia
            riadok.PoleD1 = Suma(skupina, obdOd, obdDo, Function(u) True)
            riadok.PoleD2 = Suma(skupina, 1, obdDo, Function(u) True)
            vystup.Add(riadok)
        Next
    End Sub

    Private Sub PridajRiadok(kolekcia As XPCollectionSunDisplay, poradie As Integer, text As String, textObdobia As String, suma As Decimal)
        Dim riadok As New tTlacak(kolekcia.Session)
        riadok.PoleCisloPP = poradie
        riadok.Pole1 = text
        riadok.Pole2 = textObdobia
        riadok.PoleD1 = suma
        kolekcia.Add(riadok)
    End Sub

    Private Shared Function JeUcetDane(u As tUcetAnalytika) As Boolean
        Return UctyDaneZPrijmov.Any(Function(p) If(u.Ucet, "").StartsWith(p))
    End Function

    ''' <summary>
    ''' The turnover of periods obdOd..obdDo of the accounts the filter takes, on each account's side: Má dať - Dal for cost
    ''' (and asset) accounts, Dal - Má dať for revenue (and liability) accounts.
    ''' </summary>
    Private Shared Function Suma(riadky As IEnumerable(Of tHlavnaKniha), obdOd As Integer, obdDo As Integer, filter As Func(Of tUcetAnalytika, Boolean)) As Decimal
        Dim vysledok As Decimal = 0
        For Each hk In riadky
            If hk.Ucet Is Nothing OrElse Not filter(hk.Ucet) Then Continue For
            Dim obrat As Decimal = 0
            For i = obdOd To obdDo
                obrat += Hodnota(hk, "MaDat", i) - Hodnota(hk, "Dal", i)
            Next
            vysledok += If(hk.Ucet.Typ = eTypUctu.Aktívny OrElse hk.Ucet.Typ = eTypUctu.Nákladový, obrat, -obrat)
        Next
        Return vysledok
    End Function
#End Region

    ''' <summary>
    ''' The ledger rows under the cost-centre criteria, and of the listed centres when the list leaves some centre out
    ''' (the panel passes every centre when none is checked; rows with no centre then count too).
    ''' </summary>
    Private Function NacitajHlavnuKnihu(zoznamStredisk As List(Of String), kriteriaHS As CriteriaOperator) As List(Of tHlavnaKniha)
        Dim riadky As New XPCollection(Of tHlavnaKniha)(uow, kriteriaHS)
        Dim pocetHS = New XPQuery(Of tHS)(uow).Count()
        Dim filtrovat = zoznamStredisk IsNot Nothing AndAlso zoznamStredisk.Count > 0 AndAlso zoznamStredisk.Count < pocetHS
        Return riadky.Where(Function(h) Not filtrovat OrElse (h.HS IsNot Nothing AndAlso zoznamStredisk.Contains(h.HS.CisloNazov))).ToList()
    End Function

    ''' <summary>A column of one period of a ledger row by name (prefix + two digits, as tHlavnaKniha builds them).</summary>
    Private Shared Function Hodnota(hk As tHlavnaKniha, stlpec As String, obdobie As Integer) As Decimal
        Return CDec(hk.GetMemberValue(stlpec & obdobie.ToString("00")))
    End Function

    Private Shared Function JePravda(hodnota As Object) As Boolean
        Return hodnota IsNot Nothing AndAlso Not IsDBNull(hodnota) AndAlso CBool(hodnota)
    End Function
End Class
End Namespace
