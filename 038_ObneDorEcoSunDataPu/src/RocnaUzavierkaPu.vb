' Carries accounting data from a source year into a target year as part of a year-end closing
' built on RocnaUzavierkaBase. SpracujRocne runs the base step for a mode, then either Inserty,
' which prepares SQL copies of settings, bank, cash desk, template, numbering and pre-posting
' tables, or Updaty, which prepares update commands and can generate journal batches. The closing
' batch is built in the source unit of work and leaves the year's revenue and cost totals in
' SumaVynosy and SumaNaklady. The opening batch in the target unit of work reads those totals, so
' the closing batch must be generated first on the same instance. AktualizujPokladne and
' AktualizujBanky are public and separately roll cash desk and bank opening states forward.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Public Class RocnaUzavierkaPu
    Inherits RocnaUzavierkaBase

    ''' <summary>
    ''' When False, Updaty still prepares its two SQL update commands, but neither journal batch is
    ''' generated; defaults to True.
    ''' </summary>
    Public GenerovatDavky As Boolean = True

    ''' <summary>
    ''' Also sets the log path to "RocnaPU" after the base class has received both application data
    ''' sets and both years.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaDataDo As AplikaciaData,
                   ByVal lAplikaciaDataZ As AplikaciaData,
                   ByVal lRokZdroj As String, ByVal lRokCiel As String)

        MyBase.New(lAplikaciaDataDo, lAplikaciaDataZ, lRokZdroj, lRokCiel)
        CestaSuboruLog = "RocnaPU"
    End Sub
    ''' <summary>
    ''' The base class always processes the mode first; only AktualizujInserty and AktualizujUpdaty
    ''' add work here, and any other mode does nothing more.
    ''' </summary>
    Public Overrides Sub SpracujRocne(rezim As eRocnaRezim)
        MyBase.SpracujRocne(rezim)
        Select Case rezim
            Case eRocnaRezim.AktualizujInserty
                Inserty()
            Case eRocnaRezim.AktualizujUpdaty
                Updaty()
        End Select
    End Sub
    Private Sub Updaty()
        ' A reverse closing skips everything in this method, batch generation included.
        If JeReverznaUzavierka Then Exit Sub
        'Príznaky knihy pre KA
        Dim lParametreSql As New ParametreSql
        lParametreSql.Vypnut = True
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
        lParametreSql.UpdateStlpce = ""
        lParametreSql.Vypnut = False
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
        'Uzatváracia a otváracia dávka
        If GenerovatDavky Then
            ' Closing must come before opening, because the opening batch's result lines use
            ' SumaVynosy and SumaNaklady set here.
            GenerujUzatvaraciuDavku()
            GenerujOtvaraciuDavku()
        End If
    End Sub
    ''' <summary>
    ''' Builds or rebuilds the single period-13 closing document in the source year: every nonzero
    ''' balance-sheet and profit-and-loss balance is moved to the final balance account or the
    ''' result account, and the result is then carried from the result account to the final balance
    ''' account.
    ''' </summary>
    Private Sub GenerujUzatvaraciuDavku()
        Dim lUcetHV As tUcetAnalytika
        Dim liter As Integer

        ' The first progress call passes 14 with step -1; later calls here and in
        ' GenerujOtvaraciuDavku number their steps 1 to 15.
        ImportPriebeh("Generovanie uzatváracej a otváracej dávky", String.Empty, 14.ToString, -1, True)
        ImportPriebeh("Generovanie uzatváracej dávky", "Inicializácia", String.Empty, 1)
        Dim col As New XPCollection(Of tDennikDoklad)(UowZdroj, CriteriaOperator.Parse(String.Format("{0} = ?", "ObdobieMesiac"), 13))
        Dim lUzavierkovaDavka As tDennikDoklad
        Dim ucetSuv As tUcetAnalytika
        Dim qHK As XPQuery(Of tHlavnaKniha)
        Dim z As tDennik

        ' Set before any existing closing document is deleted or changed, so the unit of work may
        ' write into the source year's period.
        CType(UowZdroj, UnitOfWorkEcoSun).IgnorovatZamknuteObdobie = True
        ' A rerun reuses the first existing period-13 document and deletes any others, so at most
        ' one remains. Its number is cleared and committed before the new number is computed, and
        ' its items are recycled so PridajPolozkuZatvor takes them back through
        ' DajRecyklovanyAleboNovy.
        If col.Count = 0 Then
            lUzavierkovaDavka = New tDennikDoklad(UowZdroj)
        Else
            lUzavierkovaDavka = col(0)
            lUzavierkovaDavka.CisloDokladu = 0
            For liter = 1 To col.Count - 1
                col(liter).Delete()
            Next
            UowZdroj.CommitChanges()
            lUzavierkovaDavka.OkamzityPrepocet = False
            lUzavierkovaDavka.Polozky.Recykluj()
        End If
        ' Repeated here because the new-document branch does not set it.
        lUzavierkovaDavka.OkamzityPrepocet = False
        lUzavierkovaDavka.ObdobieMesiac = 13
        lUzavierkovaDavka.DruhDokladu = UowZdroj.GetObjectByOid(Of tDruhUctDokladu)(GlobalPu.DruhDokladuUzatvDavka)
        If UowZdroj.AplikaciaData.ROT.AppRok.JeKalendarny Then
            ' One above DajMaxCislo's result for this document type, date and period 13; a
            ' returned maximum of 4 gives 5. A calendar year uses 31 December of RokZdroj,
            ' otherwise the configured year end.
            lUzavierkovaDavka.CisloDokladu = DataSpolfunEcoSun.DajMaxCislo(lUzavierkovaDavka.DruhDokladu, New Date(RokZdroj, 12, 31), 13) + 1
        Else
            lUzavierkovaDavka.CisloDokladu = DataSpolfunEcoSun.DajMaxCislo(lUzavierkovaDavka.DruhDokladu, UowZdroj.AplikaciaData.ROT.AppRok.RokuKoniec, 13) + 1
        End If
        lUzavierkovaDavka.Zauctovane = True
        'Získanie zostatkov účtov
        ImportPriebeh("Generovanie uzatváracej dávky", "Načítanie zostatkov účtov", String.Empty, 2)
        lUcetHV = UowZdroj.GetObjectByOid(Of tUcetAnalytika)(GlobalPu.UcetHV)
        qHK = New XPQuery(Of tHlavnaKniha)(UowZdroj)
        ' Takes main-ledger rows except off-balance accounts, zero month-12 balances and the
        ' result account itself, sorted by account number; rows split by HS stay separate, so one
        ' account can produce several items.
        Dim vyslAgregacie = (From h In qHK Where h.Ucet.Typ <> eTypUctu.Podsúvahový And h.OkStav12 <> 0 And h.Ucet IsNot lUcetHV
                             Select h.Ucet, h.HS, h.OkStav12
                             Order By Ucet.Ucet).ToList
        ucetSuv = UowZdroj.GetObjectByOid(Of tUcetAnalytika)(GlobalPu.UcetSuvahovyKonecny)
        'Aktíva
        ImportPriebeh("Generovanie uzatváracej dávky", "Uzatvorenie aktív", String.Empty, 3)
        ' Each asset is credited with its balance and the final balance account debited with the
        ' total: balances of 100 and 50 give one debit of 150 and credits of 100 and 50. Balances
        ' go in with their sign unchanged.
        Dim lAktiva = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Aktívny)
        Dim lSumaAktiva As Decimal = lAktiva.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuZatvor(lUzavierkovaDavka, ucetSuv, Nothing, lSumaAktiva, 0)
        z.Poznamka = "Uzatvorenie aktív"
        For Each pol In lAktiva
            PridajPolozkuZatvor(lUzavierkovaDavka, pol.Ucet, pol.HS, 0, pol.OkStav12)
        Next
        'Pasíva
        ImportPriebeh("Generovanie uzatváracej dávky", "Uzatvorenie pasív", String.Empty, 4)
        ' Liabilities mirror assets: each is debited with its balance and the final balance
        ' account credited with their sum.
        Dim lPasiva = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Pasívny)
        Dim lSumaPasiva As Decimal = lPasiva.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuZatvor(lUzavierkovaDavka, ucetSuv, Nothing, 0, lSumaPasiva)
        z.Poznamka = "Uzatvorenie pasív"
        For Each pol In lPasiva
            PridajPolozkuZatvor(lUzavierkovaDavka, pol.Ucet, pol.HS, pol.OkStav12, 0)
        Next
        'Náklady
        ImportPriebeh("Generovanie uzatváracej dávky", "Uzatvorenie nákladov", String.Empty, 5)
        ' Costs are closed against the result account; the total stays in SumaNaklady for the
        ' result lines below and for the opening batch.
        Dim lNaklady = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Nákladový)        'Kvôli položkám hospodárskeho výsledku
        SumaNaklady = lNaklady.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuZatvor(lUzavierkovaDavka, lUcetHV, Nothing, SumaNaklady, 0)
        z.Poznamka = "Uzatvorenie nákladov"
        For Each pol In lNaklady
            PridajPolozkuZatvor(lUzavierkovaDavka, pol.Ucet, pol.HS, 0, pol.OkStav12)
        Next
        'Výnosy
        ImportPriebeh("Generovanie uzatváracej dávky", "Uzatvorenie výnosov", String.Empty, 6)
        ' Revenues are closed against the result account on the opposite sides, with the total
        ' kept in SumaVynosy.
        Dim lVynosy = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Výnosový)        'Kvôli položkám hospodárskeho výsledku
        SumaVynosy = lVynosy.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuZatvor(lUzavierkovaDavka, lUcetHV, Nothing, 0, SumaVynosy)
        z.Poznamka = "Uzatvorenie výnosov"
        For Each pol In lVynosy
            PridajPolozkuZatvor(lUzavierkovaDavka, pol.Ucet, pol.HS, pol.OkStav12, 0)
        Next
        'Hospodársky výsledok
        ImportPriebeh("Generovanie uzatváracej dávky", "Uzatvorenie HV", String.Empty, 7)
        ' The result account now holds costs as debits and revenues as credits, and this pair
        ' clears the difference. With revenues 300 and costs 200 the difference 100 is positive,
        ' so the result account is debited 100 (200 + 100 = 300) and the final balance account
        ' credited 100. Equal totals fall into the Else branch and add two zero lines.
        If SumaVynosy - SumaNaklady > 0 Then
            z = PridajPolozkuZatvor(lUzavierkovaDavka, ucetSuv, Nothing, 0, SumaVynosy - SumaNaklady)
            PridajPolozkuZatvor(lUzavierkovaDavka, lUcetHV, Nothing, SumaVynosy - SumaNaklady, 0)
        Else
            z = PridajPolozkuZatvor(lUzavierkovaDavka, ucetSuv, Nothing, SumaNaklady - SumaVynosy, 0)
            PridajPolozkuZatvor(lUzavierkovaDavka, lUcetHV, Nothing, 0, SumaNaklady - SumaVynosy)
        End If
        ' z is the first line of the chosen pair, so the note lands on the final balance account
        ' line.
        z.Poznamka = "Uzatvorenie HV"
        'Uloženie údajov do databázy
        ImportPriebeh("Generovanie uzatváracej dávky", "Zápis údajov do databázy", String.Empty, 8)
        UowZdroj.CommitChanges()
    End Sub
    ''' <summary>
    ''' Builds or rebuilds the single period-0 opening document in the target year from source-year
    ''' asset and liability balances, reusing an existing document as the closing batch does, then
    ''' writes off-balance balances straight into the target's main ledger.
    ''' </summary>
    Private Sub GenerujOtvaraciuDavku()
        Dim ucetSuv As tUcetAnalytika
        Dim iter As Integer
        Dim z As tDennik
        Dim hk As tHlavnaKniha

        ImportPriebeh("Generovanie otváracej dávky", "Inicializácia", String.Empty, 9)
        ' Accounts whose number starts with this prefix are left out of both asset and liability
        ' openings; the result opens on UcetSchvalovanieHV instead.
        Dim lUcetHVVSchvalovani As String = "710"
        Dim col As New XPCollection(Of tDennikDoklad)(UowCiel, CriteriaOperator.Parse(String.Format("{0} = ?", "ObdobieMesiac"), 0))
        Dim lOtvaraciaDavka As tDennikDoklad
        Dim lHKcriteria As CriteriaOperator
        Dim qHK As XPQuery(Of tHlavnaKniha)
        Dim lSumaAktiva, lSumaPasiva As Decimal

        If col.Count = 0 Then
            lOtvaraciaDavka = New tDennikDoklad(UowCiel)
        Else
            lOtvaraciaDavka = col(0)
            lOtvaraciaDavka.CisloDokladu = 0
            For iter = 1 To col.Count - 1
                col(iter).Delete()
            Next
            UowCiel.CommitChanges()
            ' Immediate recalculation is switched off here only when an existing document is
            ' reused.
            lOtvaraciaDavka.OkamzityPrepocet = False
            lOtvaraciaDavka.Polozky.Recykluj()
        End If
        lOtvaraciaDavka.ObdobieMesiac = 0
        lOtvaraciaDavka.DruhDokladu = UowCiel.GetObjectByOid(Of tDruhUctDokladu)(GlobalPu.DruhDokladuOtvDavka)
        If UowCiel.AplikaciaData.ROT.AppRok.JeKalendarny Then
            ' Numbered like the closing batch, but on the target year's first day and in period 0.
            lOtvaraciaDavka.CisloDokladu = DataSpolfunEcoSun.DajMaxCislo(lOtvaraciaDavka.DruhDokladu, New Date(RokCiel, 1, 1), 0) + 1
        Else
            lOtvaraciaDavka.CisloDokladu = DataSpolfunEcoSun.DajMaxCislo(lOtvaraciaDavka.DruhDokladu, UowCiel.AplikaciaData.ROT.AppRok.RokuZaciatok, 0) + 1
        End If
        lOtvaraciaDavka.Zauctovane = True
        'Získanie zostatkov účtov
        ImportPriebeh("Generovanie otváracej dávky", "Načítanie zostatkov účtov", String.Empty, 10)
        ' Balances come from the source year's month-12 states; qHK is reused later for
        ' off-balance accounts.
        qHK = New XPQuery(Of tHlavnaKniha)(UowZdroj)
        Dim vyslAgregacie = (From h In qHK Where (h.Ucet.Typ = eTypUctu.Aktívny Or h.Ucet.Typ = eTypUctu.Pasívny) And h.OkStav12 <> 0
                             Select h.Ucet, h.HS, h.OkStav12
                             Order By Ucet.Ucet).ToList
        ucetSuv = UowCiel.GetObjectByOid(Of tUcetAnalytika)(GlobalPu.UcetSuvahovyZaciatocny)
        'Aktíva
        ImportPriebeh("Generovanie otváracej dávky", "Otvorenie aktív", String.Empty, 11)
        ' Opening reverses closing: each asset is debited with its balance and the initial balance
        ' account credited with the total.
        Dim lAktiva = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Aktívny And Not x.Ucet.Ucet.StartsWith(lUcetHVVSchvalovani))
        lSumaAktiva = lAktiva.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuOtvor(lOtvaraciaDavka, ucetSuv, Nothing, 0, lSumaAktiva)
        z.Poznamka = "Otvorenie aktív"
        For Each pol In lAktiva
            PridajPolozkuOtvor(lOtvaraciaDavka, pol.Ucet, pol.HS, pol.OkStav12, 0)
        Next
        'Pasíva
        ImportPriebeh("Generovanie otváracej dávky", "Otvorenie pasív", String.Empty, 12)
        ' Each liability is credited with its balance and the initial balance account debited with
        ' the total.
        Dim lPasiva = vyslAgregacie.Where(Function(x) x.Ucet.Typ = eTypUctu.Pasívny And Not x.Ucet.Ucet.StartsWith(lUcetHVVSchvalovani))
        lSumaPasiva = lPasiva.Sum(Function(x) x.OkStav12)
        z = PridajPolozkuOtvor(lOtvaraciaDavka, ucetSuv, Nothing, lSumaPasiva, 0)
        z.Poznamka = "Otvorenie pasív"
        For Each pol In lPasiva
            PridajPolozkuOtvor(lOtvaraciaDavka, pol.Ucet, pol.HS, 0, pol.OkStav12)
        Next
        'Hospodársky výsledok
        ImportPriebeh("Generovanie otváracej dávky", "Otvorenie HV", String.Empty, 13)
        Dim lHV = UowCiel.GetObjectByOid(Of tUcetAnalytika)(GlobalPu.UcetSchvalovanieHV)
        ' With revenues 300 and costs 200 the initial balance account is debited 100 and
        ' UcetSchvalovanieHV credited 100; a loss reverses the sides. If the closing batch was not
        ' generated on this instance, both sums are still 0 and the Else branch writes zero lines.
        If SumaVynosy - SumaNaklady > 0 Then
            z = PridajPolozkuOtvor(lOtvaraciaDavka, ucetSuv, Nothing, SumaVynosy - SumaNaklady, 0)
            PridajPolozkuOtvor(lOtvaraciaDavka, lHV, Nothing, 0, SumaVynosy - SumaNaklady)
        Else
            z = PridajPolozkuOtvor(lOtvaraciaDavka, ucetSuv, Nothing, 0, SumaNaklady - SumaVynosy)
            PridajPolozkuOtvor(lOtvaraciaDavka, lHV, Nothing, SumaNaklady - SumaVynosy, 0)
        End If
        z.Poznamka = "HV vo schvaľovaní"
        'Uloženie údajov do databázy
        ImportPriebeh("Generovanie otváracej dávky", "Zápis údajov do databázy", String.Empty, 14)
        ' The batch is committed before off-balance accounts are processed, so a failure in that
        ' loop leaves the batch saved.
        UowCiel.CommitChanges()
        ImportPriebeh("Generovanie otváracej dávky", "Otvorenie podsúvahových účtov", String.Empty, 15)
        ' Off-balance accounts get no journal items; each balance sets the opening columns of a
        ' main-ledger row in the target.
        Dim vyslPodsuvahove = (From h In qHK Where h.Ucet.Typ = eTypUctu.Podsúvahový And h.OkStav12 <> 0
                               Select h.Ucet, h.HS, h.OkStav12
                               Order By Ucet.Ucet).ToList
        For Each ucetVyslAgregacie In vyslPodsuvahove
            ' Matched by account Oid, plus HS Oid when the source row has an HS; without an HS
            ' only the account is matched. Source Oids are used in the target, so both years must
            ' share these keys.
            lHKcriteria = CriteriaOperator.Parse("Ucet.Oid=?", ucetVyslAgregacie.Ucet.Oid)
            If Not ucetVyslAgregacie.HS Is Nothing Then
                lHKcriteria = CriteriaOperator.And(lHKcriteria, CriteriaOperator.Parse("HS.Oid=?", ucetVyslAgregacie.HS.Oid))
            End If
            hk = UowCiel.FindObject(Of tHlavnaKniha)(lHKcriteria)
            ' A missing row is created with its account and HS fetched from the target by key and
            ' WriteLog off.
            If hk Is Nothing Then
                hk = New tHlavnaKniha(UowCiel)
                hk.WriteLog = False
                hk.Ucet = UowCiel.GetObjectByKey(Of tUcetAnalytika)(ucetVyslAgregacie.Ucet.Oid)
                If Not ucetVyslAgregacie.HS Is Nothing Then hk.HS = UowCiel.GetObjectByKey(Of tHS)(ucetVyslAgregacie.HS.Oid)
            End If
            ' Both columns are cleared first, so a rerun replaces rather than adds. A positive
            ' balance goes to Dal00, otherwise its absolute value to MaDat00: -40 gives MaDat00
            ' 40.
            hk.Dal00 = 0
            hk.MaDat00 = 0
            hk.Spracovane = True
            If ucetVyslAgregacie.OkStav12 > 0 Then
                hk.Dal00 = ucetVyslAgregacie.OkStav12
            Else
                hk.MaDat00 = ucetVyslAgregacie.OkStav12 * -1
            End If
        Next
        UowCiel.CommitChanges()
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3)
    End Sub
    ''' <summary>
    ''' Creates one closing item, reusing a recycled item when one exists; each gets period 13, the
    ''' source year-end date and the same agenda and module. Account and HS are assigned as given,
    ''' since they come from the source unit of work.
    ''' </summary>
    Private Function PridajPolozkuZatvor(ByVal Doklad As tDennikDoklad, ucet As tUcetAnalytika, hs As tHS, md As Decimal, dl As Decimal) As tDennik
        Dim novaPolozka As tDennik = Doklad.Polozky.DajRecyklovanyAleboNovy
        novaPolozka.DennikDoklad = Doklad
        If UowZdroj.AplikaciaData.ROT.AppRok.JeKalendarny Then
            novaPolozka.Datum = New Date(RokZdroj, 12, 31)
        Else
            novaPolozka.Datum = UowZdroj.AplikaciaData.ROT.AppRok.RokuKoniec
        End If
        novaPolozka.ObdobieMesiac = 13
        novaPolozka.Agenda = eDennikAgenda.UctovnaDavka
        novaPolozka.Modul = eDennikModul.ZlozeneZapisy
        novaPolozka.Generovane = Now
        novaPolozka.Ucet = ucet
        novaPolozka.HS = hs
        novaPolozka.MaDat = md
        novaPolozka.Dal = dl
        novaPolozka.Poznamka = "Uzatvorenie účtu " + ucet?.Ucet
        Doklad.Polozky.Add(novaPolozka)
        Return novaPolozka
    End Function
    ''' <summary>
    ''' Counterpart of PridajPolozkuZatvor with period 0 and the target year's first day; account
    ''' and HS from the source query are resolved in UowCiel through GetObjectByOid before
    ''' assignment.
    ''' </summary>
    Private Function PridajPolozkuOtvor(ByVal Doklad As tDennikDoklad, ucet As tUcetAnalytika, hs As tHS, md As Decimal, dl As Decimal) As tDennik
        Dim novaPolozka As tDennik = Doklad.Polozky.DajRecyklovanyAleboNovy
        novaPolozka.DennikDoklad = Doklad
        If UowCiel.AplikaciaData.ROT.AppRok.JeKalendarny Then
            novaPolozka.Datum = New Date(RokCiel, 1, 1)
        Else
            novaPolozka.Datum = UowCiel.AplikaciaData.ROT.AppRok.RokuZaciatok
        End If
        novaPolozka.ObdobieMesiac = 0
        novaPolozka.Agenda = eDennikAgenda.UctovnaDavka
        novaPolozka.Modul = eDennikModul.ZlozeneZapisy
        novaPolozka.Generovane = Now
        novaPolozka.Ucet = UowCiel.GetObjectByOid(Of tUcetAnalytika)(ucet)
        novaPolozka.HS = UowCiel.GetObjectByOid(Of tHS)(hs)
        novaPolozka.MaDat = md
        novaPolozka.Dal = dl
        novaPolozka.Poznamka = "Otvorenie účtu " + ucet?.Ucet
        Doklad.Polozky.Add(novaPolozka)
        Return novaPolozka
    End Function

    ''' <summary>
    ''' Sets each target cash desk's opening state to the source desk's opening state plus posted
    ''' receipts minus expenditures, separately for plain and CM amounts, dated to the target year's
    ''' start.
    ''' </summary>
    Public Sub AktualizujPokladne()
        Dim iter As Integer
        Dim qPU As XPQuery(Of tPokladna)
        Dim lMD, lDal, lCmMD, lCmDal As Decimal

        Dim col As New XPCollection(Of tPokladna)(UowCiel)
        ' Steps count one for loading plus one per desk; iter starts at 1 and rises before each
        ' report, so desks report steps 2 to count + 1.
        ImportPriebeh("Aktualizácie pokladní", String.Empty, (col.Count + 1).ToString, -1, True)
        ImportPriebeh("Načítanie pohybov", "Aktualizácie pokladní", String.Empty, 1)
        Dim qBU As New XPQuery(Of tPokladnicnyDoklad)(UowZdroj)
        ' Only documents with Zaradeny set are summed, grouped by desk Oid; the list is matched to
        ' target desks by Oid in memory.
        Dim lSumarizovanePohyby = qBU.Where(Function(x) x.Zaradeny).
                                      GroupBy(Function(x) x.Pokladna.Oid).
                                      Select(Function(s) New With {.Pokladna = s.Key,
                                                                   .Prijem = s.Sum(Function(x) x.Prijem),
                                                                   .Vydaj = s.Sum(Function(x) x.Vydaj),
                                                                   .PrijemCM = s.Sum(Function(x) x.PrijemCM),
                                                                   .VydajCM = s.Sum(Function(x) x.VydajCM)}).ToList
        qPU = New XPQuery(Of tPokladna)(UowZdroj)
        Dim lPokladne = (From p In qPU
                         Select p.Oid, p.PocStav, p.PocStavCM).ToList
        iter = 1
        For Each p In col
            iter += 1
            ImportPriebeh(String.Format("Pokladňa {0}", p.CisloNazov), "Aktualizácia pokladne", String.Empty, iter)
            ' Reset each pass, so a desk without documents gets zero movements.
            lMD = 0 : lDal = 0 : lCmMD = 0 : lCmDal = 0
            Dim lP = lPokladne.Where(Function(z) z.Oid = p.Oid).Select(Function(zx) zx).FirstOrDefault
            Dim poh = lSumarizovanePohyby.Where(Function(b) b.Pokladna = p.Oid).Select(Function(v) v).FirstOrDefault
            If Not poh Is Nothing Then
                lMD = poh.Prijem
                lCmMD = poh.PrijemCM
                lDal = poh.Vydaj
                lCmDal = poh.VydajCM
            End If
            ' A target desk with no source desk of the same Oid is left unchanged but still
            ' committed. Start 1000, receipts 500 and expenditures 300 give 1200.
            If Not lP Is Nothing Then
                p.PocStav = lP.PocStav + lMD - lDal
                p.PocStavCM = lP.PocStavCM + lCmMD - lCmDal
                If UowCiel.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    p.PocStavDatum = New Date(RokCiel, 1, 1)
                Else
                    p.PocStavDatum = UowCiel.AplikaciaData.ROT.AppRok.RokuZaciatok
                End If
            End If
            ' Committing per desk keeps earlier desks saved if a later one fails.
            UowCiel.CommitChanges()
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3)
    End Sub
    ''' <summary>
    ''' Same roll-forward for banks, except that every bank document is summed, with no Zaradeny
    ''' filter.
    ''' </summary>
    Public Sub AktualizujBanky()
        Dim iter As Integer
        Dim qPU As XPQuery(Of tBanka)
        Dim lMD, lDal, lCmMD, lCmDal As Decimal

        Dim col As New XPCollection(Of tBanka)(UowCiel)
        ImportPriebeh("Aktualizácie bánk", String.Empty, (col.Count + 1).ToString, -1, True)
        ImportPriebeh("Načítanie pohybov", "Aktualizácie bánk", String.Empty, 1)
        Dim qBU As New XPQuery(Of tBankovyDoklad)(UowZdroj)
        ' Vydaj is the debit sum with its sign flipped, so the new state is PocStav + Kredit +
        ' Debet; with debits stored as -300, Vydaj is 300 and the state drops by 300.
        Dim lSumarizovanePohyby = qBU.GroupBy(Function(x) x.Banka.Oid).
                                      Select(Function(s) New With {.Banka = s.Key,
                                                                   .Prijem = s.Sum(Function(x) x.Kredit),
                                                                   .Vydaj = s.Sum(Function(x) x.Debet * -1),
                                                                   .PrijemCM = s.Sum(Function(x) x.KreditCM),
                                                                   .VydajCM = s.Sum(Function(x) x.DebetCM * -1)}).ToList
        qPU = New XPQuery(Of tBanka)(UowZdroj)
        ' Here lPokladne holds source bank opening states, matched by Oid as for cash desks.
        Dim lPokladne = (From p In qPU
                         Select p.Oid, p.PocStav, p.PocStavCM).ToList
        iter = 1
        For Each p In col
            iter += 1
            ImportPriebeh(String.Format("Banka {0}", p.CisloNazov), "Aktualizácia banky", String.Empty, iter)
            lMD = 0 : lDal = 0 : lCmMD = 0 : lCmDal = 0
            Dim lP = lPokladne.Where(Function(z) z.Oid = p.Oid).Select(Function(zx) zx).FirstOrDefault
            Dim poh = lSumarizovanePohyby.Where(Function(b) b.Banka = p.Oid).Select(Function(v) v).FirstOrDefault
            If Not poh Is Nothing Then
                lMD = poh.Prijem
                lCmMD = poh.PrijemCM
                lDal = poh.Vydaj
                lCmDal = poh.VydajCM
            End If
            If Not lP Is Nothing Then
                p.PocStav = lP.PocStav + lMD - lDal
                p.PocStavCM = lP.PocStavCM + lCmMD - lCmDal
                If UowCiel.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    p.PocStavDatum = New Date(RokCiel, 1, 1)
                Else
                    p.PocStavDatum = UowCiel.AplikaciaData.ROT.AppRok.RokuZaciatok
                End If
            End If
            UowCiel.CommitChanges()
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3)
    End Sub

    ''' <summary>
    ''' In a reverse closing the copy runs only when ReverznaUzavierkaParams.PU.Vsetko is set.
    ''' </summary>
    Private Sub Inserty()
        If JeReverznaUzavierka Then
            If Not ReverznaUzavierkaParams.PU.Vsetko Then Exit Sub
        End If
        Dim lParametreSql As New ParametreSql
        ' The nine select commands are prepared between an update command with Vypnut set and one
        ' with it cleared, using the same ParametreSql object.
        lParametreSql.Vypnut = True
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
        PripravSQLRiadok(GetType(tNastaveniaEcoSunGlobalRocna), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tBanka), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPokladna), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tDennikDokladSablona), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tDennikSablona), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tCiselnyRad), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPredkontaciaHB), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPredkontaciaOasis), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPredkontaciaPU), eRocnaSqlCmd.selectSQL)
        lParametreSql.Vypnut = False
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
    End Sub

    ''' <summary>
    ''' Set by GenerujUzatvaraciuDavku and read by GenerujOtvaraciuDavku on the same instance; both
    ''' start at 0.
    ''' </summary>
    Dim SumaVynosy, SumaNaklady As Decimal

    ''' <summary>
    ''' Settings come from the source application data, yet their Oids are used for lookups in both
    ''' the source and the target unit of work.
    ''' </summary>
    Private ReadOnly Property GlobalPu As tNastaveniaPuGlobal
        Get
            Return CType(oAplikaciaDataZdroj, AplikaciaDataEcosun).Nastavenia.GlobalPu
        End Get
    End Property

End Class
