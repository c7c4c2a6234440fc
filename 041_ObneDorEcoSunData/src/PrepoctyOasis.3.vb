' Builds invoices from service contracts for a target date and recalculates the sent-for-payment
' state of outgoing balance records, working through the uowPrepocet unit of work shared by this
' partial class. GenerovanieFaZoZmluvCore screens each contract by its existing invoices and
' billing period and swaps in its latest signed addendum. It then fills a tDokladVE header and
' hands line creation to DajPolozkyZoZmuvyADodatkov and PridajPolozkyZoZmluvy, which also advance
' the readings of meters on the contract's devices. Each invoice is committed or rolled back on
' its own, and problems are collected as text lines in a StringBuilder rather than thrown.
' PrepocetNorritecAktualizujPoslane assigns fresh units of work to uowPrepocet as it runs and
' disposes the last one.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Dbf.Excel
Imports DevExpress.XtraEditors.Filtering
Imports System.Web.UI.WebControls
Imports DevExpress.Export.Xl
Imports System.Globalization.CharUnicodeInfo
Imports DevExpress.Utils.Gesture
Imports DevExpress.Utils.Crypto
Imports ObneDor.Fw.Changes
Imports System.Web.Caching
Imports ObneDor.Fw.Commands
Imports System.Web
Imports DevExpress.XtraPrinting.Native.LayoutAdjustment
Imports DevExpress.Utils.TransformState
Imports ObneDor.Fw.Win
Imports DevExpress.Pdf.ContentGeneration.Drawing
Imports DevExpress.Utils.DXBoxDirection
Imports System.Data.Common
Imports LinqToDB
Imports LinqToDB.Common

Partial Public Class PrepoctyOasis
    Implements IDisposable

#Region "Helpers"

    ''' <summary>
    ''' Walks zoznam in order and creates at most one invoice per contract, dated datum. Each
    ''' created invoice is appended to FV, and a skipped contract usually leaves a line in sb.
    ''' </summary>
    Private Sub GenerovanieFaZoZmluvCore(zoznam As List(Of tZmluva), datum As Date, datumVystavenia As Date, zlucit As Boolean, GenerovatAjDL As Boolean, FV As List(Of tDokladVE), sb As StringBuilder)
        Dim owq = datum
        ' The own organization is read once and only supplies VlastneICDPH on each invoice.
        Dim Organ = uowPrepocet.GetObjectByOid(Of tOrganizacia)(oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia)
        Dim Doklad As tDokladVE = Nothing
        Dim Polozka As tPolFS = Nothing
        Dim index = 0
        Dim zmluva_orig As tZmluva = Nothing
        Dim dodatky As IEnumerable(Of tZmluva)
        For Each zmluva In zoznam
            If zmluva.Ukoncena Then
                sb.AppendLine(String.Format("Zmluva {0} je ukončená", zmluva.Cislo))
                Exit For
            End If
            ' Cancellation is checked once per contract. The flag is reset here so the next
            ' long-running operation does not start already cancelled.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            If zmluva.Faktury IsNot Nothing Then
                ' Existing invoices are found through GeneratorFaOid. Each generated invoice sets
                ' it to the Oid of the contract from zoznam, even when an addendum supplied the
                ' content, so this lookup still finds invoices of amended contracts.
                Dim FaktuyZMSY = New XPCollectionSun(Of tDokladVE)(uowPrepocet, CriteriaOperator.Parse($"GeneratorFaOid = ?", zmluva.Oid))
                If Not zmluva.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ElveNix Then
                    ' Only the month number of existing invoices is compared with the target
                    ' month. With ElveNix set, this duplicate check is skipped.
                    If FaktuyZMSY.Count > 0 AndAlso FaktuyZMSY.Any(Function(x) x.Datum.Month = owQ.Month) Then
                        sb.AppendLine(String.Format("Zmluva {0} už má faktúru za mesiac {1}", zmluva.Cislo, owQ.Month))
                        Continue For
                    End If
                End If

                ' Billing months per period. The defaults are quarterly 1,4,7,10, half-yearly 1,7
                ' and yearly 1. SOLLEREN is checked after ElveNix, so when both are set the SOLLEREN months
                ' apply.
                Dim aRoky = New Integer() {1, 4, 7, 10}
                Dim polrocneFak = New Integer() {1, 7}
                Dim rocnaFak = New Integer() {1}
                If zmluva.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ElveNix Then
                    aRoky = New Integer() {3, 6, 9, 12}
                    polrocneFak = New Integer() {3, 9}
                    rocnaFak = New Integer() {3}
                End If
                If zmluva.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.SOLLEREN Then
                    aRoky = New Integer() {3, 6, 9, 12}
                    polrocneFak = New Integer() {6, 12}
                    rocnaFak = New Integer() {12}
                End If
                ' Shared prefix of the three period messages below.
                Dim s = $"Faktúra ku zmluve {zmluva.Cislo} s fakt. obdobím ""{EnumHelper.GetDescription(zmluva.FakturacneObdobie).ToLower}"" môže byť generovaná len za"

                ' A FakturacneObdobie value not handled in this chain passes with no month
                ' restriction. All of these period checks run only when zmluva.Faktury is not
                ' Nothing.
                If zmluva.FakturacneObdobie = eFakturacneObdobie.Kvartalne AndAlso Not aRoky.Contains(owq.Month) Then
                    sb.AppendLine($"{s} mesiace {String.Join(", ", aRoky)}")
                    Continue For
                ElseIf zmluva.FakturacneObdobie = eFakturacneObdobie.Rocne AndAlso Not rocnaFak.Contains(owq.Month) Then
                    sb.AppendLine($"{s} mesiac {String.Join(", ", rocnaFak)}")
                    Continue For
                ElseIf zmluva.FakturacneObdobie = eFakturacneObdobie.Polrocne AndAlso Not polrocneFak.Contains(owq.Month) Then
                    sb.AppendLine($"{s} mesiace {String.Join(", ", polrocneFak)}")
                    Continue For
                ElseIf zmluva.FakturacneObdobie = eFakturacneObdobie.Mesiacov18 OrElse zmluva.FakturacneObdobie = eFakturacneObdobie.Mesiacov24 Then
                    ' rocnaFak(0) is the anchor month for 18/24-month billing: 1 by default, 3 for
                    ' ElveNix and 12 for SOLLEREN.
                    Dim msg = KontrolaDlhodobejFakturacie(zmluva.FakturacneObdobie, zmluva.PlatnaOd, owq, rocnaFak(0))
                    If msg.IsNotEmpty Then
                        sb.AppendLine($"Zmluva {zmluva.Cislo}: {msg}")
                        Continue For
                    End If
                End If
            End If

            ' Reset for every contract, because zmluva_orig decides below whose Oid, job and merge
            ' list are used.
            zmluva_orig = Nothing
            dodatky = Nothing
            ' When signed addenda exist, the latest by Datum replaces zmluva for everything that
            ' follows, and the contract from the list is kept in zmluva_orig. Unsigned addenda are
            ' ignored.
            If zmluva.Dodatky IsNot Nothing AndAlso zmluva.Dodatky.Count > 0 Then
                dodatky = zmluva.Dodatky.Cast(Of tZmluva)().Where(Function(x) x.PodpisanyDodatok)
                If dodatky IsNot Nothing AndAlso dodatky.Count > 0 Then
                    zmluva_orig = zmluva
                    zmluva = dodatky.OrderBy(Function(x) x.Datum).LastOrDefault()
                End If
            End If

            ' A Nothing result counts as True. Only an explicit False skips the contract, and it
            ' does so without writing to sb.
            Dim preneserePrac As Boolean? = JeDostupnePocita(zmluva, zmluva_orig)

            If preneserePrac.GetValueOrDefault(True) Then
                index += 1
                ' index counts only contracts that reach invoice creation, so the final progress
                ' number can stay below zoznam.Count.
                RaiseEvent Priebeh($"{index}/{zoznam.Count} Faktúra na {zmluva.Odberatel.Nazov}", String.Empty, String.Empty, index, True, False)
                Doklad = New tDokladVE(uowPrepocet)
                Doklad.Typ = uowPrepocet.GetObjectByKey(Of tDokladTyp)(zmluva.TypDokladuFA)
                If Doklad.Typ Is Nothing Then
                    sb.AppendLine("Zmluva nemá určený typ faktúry")
                    ' Rolling back discards the tDokladVE just created in uowPrepocet. Invoices
                    ' committed for earlier contracts stay saved.
                    uowPrepocet.RollbackTransaction()
                    Continue For
                End If
                Doklad.Organizacia = uowPrepocet.GetObjectByKey(Of tOrganizacia)(zmluva.Odberatel.Oid)
                If Doklad.Organizacia Is Nothing Then
                    sb.AppendLine("Zmluva nemá odberateľa")
                    uowPrepocet.RollbackTransaction()
                    Continue For
                End If

                ' The job comes from the addendum, or from the original contract when the addendum
                ' has none. EvidujeZakazkuNaPolozkach decides whether it is set on the header or
                ' on each line.
                Dim Zakazka = NacitajZakazkuZoZmluvy(zmluva, zmluva_orig)
                Dim EvZakazkaPol = Doklad.EvidujeZakazkuNaPolozkach

                If Not EvZakazkaPol AndAlso Zakazka IsNot Nothing Then
                    Doklad.Zakazka = Zakazka
                End If

                Doklad.FakturacnaAdresa = Doklad.Organizacia.FakturacnaAdresa
                ' The delivery address falls back from the contract's address to the customer's
                ' postal address, and then to its billing address.
                If zmluva.AdresaDorucenia IsNot Nothing Then
                    Doklad.AdresaDorucenia = uowPrepocet.GetObjectByKey(Of tAdresa)(zmluva.AdresaDorucenia.Oid)
                Else
                    If Doklad.Organizacia.PostovaAdresa Is Nothing Then
                        Doklad.AdresaDorucenia = Doklad.Organizacia.FakturacnaAdresa
                    Else
                        Doklad.AdresaDorucenia = Doklad.Organizacia.PostovaAdresa
                    End If
                End If

                ' The own bank account comes from the contract's supplier account, otherwise from
                ' the document type.
                If zmluva.DodavatelBU IsNot Nothing Then
                    Doklad.VlastnyBU = uowPrepocet.GetObjectByKey(Of tBankovyUcet)(zmluva.DodavatelBU.Oid)
                ElseIf Doklad.Typ IsNot Nothing Then
                    Doklad.VlastnyBU = Doklad.Typ.VlastnyBU
                End If
                Doklad.BankovyUcet = Doklad.Organizacia.HlavnyUcet
                Doklad.ICDPH = Doklad.Organizacia.ICDPH
                Doklad.VlastneICDPH = Organ.ICDPH

                Doklad.FA = True
                Doklad.DL = GenerovatAjDL
                ' All three dates start at the target date, and only the issue date can be
                ' overridden (Date.MinValue means no override). The due date counts from the issue
                ' date, so a DobaSplatnostiFa of 14 gives a due date 14 days after issue.
                Doklad.Datum = owq
                Doklad.DatumDanPln = owq
                Doklad.DatumV = owq

                If datumVystavenia <> Date.MinValue Then
                    Doklad.DatumV = datumVystavenia
                End If

                Doklad.DatumSplatnosti = Doklad.DatumV.AddDays(zmluva.DobaSplatnostiFa)
                If zmluva.TextSpodny.IsNotEmpty Then
                    Doklad.TextSpodny = zmluva.TextSpodny
                End If
                If zmluva.TextVrchny.IsNotEmpty Then
                    Doklad.TextVrchny = zmluva.TextVrchny
                End If

                If Not uowPrepocet.AplikaciaData.SpolocneAppData.SOLLEREN Then
                    Doklad.OznacX = "X"
                End If

                If zmluva_orig IsNot Nothing Then
                    Doklad.GeneratorFaOid = zmluva_orig.Oid
                Else
                    Doklad.GeneratorFaOid = zmluva.Oid
                End If

                If zmluva.AkoVsPouzitCisloZmluvy Then
                    Doklad.VS = zmluva.Cislo
                End If

                Doklad.CenyNaKarte = New CenyNaKarte(False)

                Doklad.NastavCenyNaKarte()

                ' The contract's own lines are added first, and lines of merged contracts follow.
                PridajPolozkyZoZmluvy(owq, Doklad, Polozka, zmluva, If(EvZakazkaPol, Zakazka, Nothing))

                ' The merge list is taken from the original contract when that contract has
                ' merging on and a non-empty list. Otherwise it comes from zmluva, which is the
                ' addendum or the contract itself.
                If zmluva_orig IsNot Nothing AndAlso zmluva_orig.ZlucitSoZmluvami AndAlso zmluva_orig.ZluceneZmluvy?.Count > 0 Then
                    DajPolozkyZoZmuvyADodatkov(owq, Doklad, Polozka, zmluva_orig, dodatky, EvZakazkaPol)
                Else
                    DajPolozkyZoZmuvyADodatkov(owq, Doklad, Polozka, zmluva, dodatky, EvZakazkaPol)
                End If

                ' A contract with no billable lines produces no invoice. Committing each invoice
                ' separately keeps earlier invoices when a later contract fails.
                If Doklad.Polozky.Count = 0 Then
                    sb.AppendLine("Faktúra musí mať položky")
                    uowPrepocet.RollbackTransaction()
                Else
                    FV.Add(Doklad)
                    uowPrepocet.CommitChanges()
                End If
            End If
        Next
        ' Saves anything left pending after the last per-invoice commit or rollback, including
        ' when the loop ended early.
        If uowPrepocet IsNot Nothing Then
            uowPrepocet.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string when an 18- or 24-month invoice is due in datum's month, and a
    ''' message otherwise; only years and months are compared. The first billing falls in the anchor
    ''' month of PlatnaOd's year, or of the next year if PlatnaOd's month is past the anchor. The
    ''' months from there to datum must be a non-negative multiple of the period. Example with
    ''' anchor 1: PlatnaOd in month 5 of year Y gives first year Y+1. A datum in month 7 of Y+2
    ''' gives 12+7-1 = 18, which is accepted for 18 months and rejected for 24.
    ''' </summary>
    Private Shared Function KontrolaDlhodobejFakturacie(obdobie As eFakturacneObdobie, platnaOd As Date, datum As Date, mesiacRocnejFakturacie As Integer) As String

        If platnaOd = Date.MinValue Then
            Return "Pre fakturáciu za 18 alebo 24 mesiacov musí byť vyplnený dátum Platná od."
        End If

        Dim pocetMesiacov = If(obdobie = eFakturacneObdobie.Mesiacov18, 18, 24)

        Dim rokPrveFa = platnaOd.Year + If(platnaOd.Month > mesiacRocnejFakturacie, 1, 0)
        Dim mesiacov = (datum.Year - rokPrveFa) * 12 + datum.Month - mesiacRocnejFakturacie

        If mesiacov < 0 OrElse mesiacov Mod pocetMesiacov <> 0 Then
            Return $"Faktúra s obdobím {EnumHelper.GetDescription(obdobie)} môže byť generovaná len v {pocetMesiacov}-mesačných intervaloch od {mesiacRocnejFakturacie:00}/{rokPrveFa}."
        End If

        Return String.Empty

    End Function

    ''' <summary>
    ''' Loads the job in uowPrepocet by the addendum's Zakazka, falling back to the original
    ''' contract's when the first is Nothing. povodnaZmluva may itself be Nothing.
    ''' </summary>
    Private Function NacitajZakazkuZoZmluvy(zmluva As tZmluva, povodnaZmluva As tZmluva) As tPripad
        Return Me.uowPrepocet.GetObjectByOid(Of tPripad)(If(zmluva.Zakazka, povodnaZmluva?.Zakazka))
    End Function

    ''' <summary>
    ''' Adds lines for every contract merged into h, each replaced by its latest signed addendum,
    ''' just as the main loop does. Nothing happens unless h has merging on and a non-empty merge
    ''' list. A job is loaded per merged contract only when jobs are tracked on lines.
    ''' </summary>
    Private Sub DajPolozkyZoZmuvyADodatkov(datum As Date, doklad As tDokladVE, polozka As tPolFS, h As tZmluva, dodatky As IEnumerable(Of tZmluva), zakazkyNaPolozkach As Boolean)
        If h.ZlucitSoZmluvami AndAlso h.ZluceneZmluvy?.Count > 0 Then
            ' zlúčiť zmluvy
            For Each zmluva In h.ZluceneZmluvy
                Dim zmluva_orig = zmluva

                If zmluva.Dodatky IsNot Nothing AndAlso zmluva.Dodatky.Count > 0 Then
                    dodatky = zmluva.Dodatky.Cast(Of tZmluva)().Where(Function(x) x.PodpisanyDodatok)
                    If dodatky IsNot Nothing AndAlso dodatky.Count > 0 Then
                        zmluva = dodatky.OrderBy(Function(x) x.Datum).LastOrDefault()
                    End If
                End If

                Dim zakazka As tPripad = If(zakazkyNaPolozkach, NacitajZakazkuZoZmluvy(zmluva, zmluva_orig), Nothing)
                PridajPolozkyZoZmluvy(datum, doklad, polozka, zmluva, zakazka)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one line per billable contract item, at the contract price with quantity 1. For each
    ''' item with a device it then adds one line per meter with an unbilled amount and advances that
    ''' meter's billed state. polozka is passed ByVal, so the lines created here never reach the
    ''' caller's variable.
    ''' </summary>
    Private Sub PridajPolozkyZoZmluvy(datum As Date, doklad As tDokladVE, ByVal polozka As tPolFS, h As tZmluva, zakazka As tPripad)
        For Each zmluvaPolozka In h.Polozky.Cast(Of tZmluvaPolozka)().OrderBy(Function(x) x.Zariadenie?.Nazov)
            ' An item failing this test gets no flat line, but the meters of its device are still
            ' billed below.
            If zmluvaPolozka.KartaOid.IsNotEmpty And zmluvaPolozka.Cena <> 0 AndAlso zmluvaPolozka.Fakturovat Then
                polozka = New tPolFS(uowPrepocet)
                polozka.DokladFS = doklad
                If zakazka IsNot Nothing Then
                    polozka.Zakazka = zakazka
                End If
                polozka.SkladKarta = uowPrepocet.GetObjectByKey(Of tKarta)(zmluvaPolozka.KartaOid)
                ' A missing card still leaves a line on the document, named after the missing
                ' card's Oid and without price or quantity. Continue For also skips this item's
                ' meters.
                If polozka.SkladKarta Is Nothing Then
                    polozka.Nazov = "Neexistuje skladová karta " & zmluvaPolozka.KartaOid.ToString
                    Continue For
                Else
                    ' Name priority is the invoice text, then the item name, then the catalog
                    ' name.
                    If zmluvaPolozka.TextNaFakture.IsNotEmpty Then
                        polozka.Nazov = zmluvaPolozka.TextNaFakture
                    ElseIf zmluvaPolozka.Nazov.IsNotEmpty Then
                        polozka.Nazov = zmluvaPolozka.Nazov
                    Else
                        polozka.Nazov = polozka.SkladKarta.Katalog.Nazov
                        ' Device name and serial number are appended only in the catalog-name
                        ' fallback, and only when that application flag is set.
                        If oAplikaciaData.SpolocneAppData.Xerox And zmluvaPolozka.Zariadenie IsNot Nothing Then
                            polozka.Nazov += " " & zmluvaPolozka.Zariadenie.Nazov & If(String.IsNullOrEmpty(zmluvaPolozka.Zariadenie.SerioveCislo), "", " " + zmluvaPolozka.Zariadenie.SerioveCislo)
                        End If
                    End If
                    polozka.Katalog = polozka.SkladKarta.Katalog
                    polozka.MJ = polozka.Katalog.MJ
                    polozka.CenaBezDph = zmluvaPolozka.Cena
                    polozka.Vydaj = 1
                    polozka.Vydaj_mj = polozka.Vydaj
                End If
            End If

            If zmluvaPolozka.Zariadenie IsNot Nothing Then
                ' count1 records how many lines existed before this device's meter lines, for the
                ' renumbering below.
                Dim count1 As Integer = doklad.Polozky.Count
                ' The unbilled amount is AktualnyStav minus FakturovanyStav minus
                ' MnozstvoNefakturovat. Only meters to be billed, not cancelled, and with a
                ' positive amount qualify, ordered by meter type name.
                For Each pocitadlo In zmluvaPolozka.Zariadenie.Pocitadla.Cast(Of tZariadeniePocitadlo).Where(Function(x) x.Fakturovat AndAlso Not x.Zrusene AndAlso x.AktualnyStav - x.FakturovanyStav - x.MnozstvoNefakturovat > 0).OrderBy(Function(x) x.Typ?.Nazov)
                    Dim cena = pocitadlo.Cena
                    Dim karta As tKarta
                    ' The card comes from the meter, or else from the meter type. A meter whose
                    ' card cannot be loaded adds no line and keeps its readings.
                    If pocitadlo.KartaOid.IsNotEmpty Then
                        karta = uowPrepocet.GetObjectByKey(Of tKarta)(pocitadlo.KartaOid)
                    Else
                        karta = uowPrepocet.GetObjectByKey(Of tKarta)(pocitadlo.Typ.KartaOid)
                    End If
                    If karta Is Nothing Then
                        Continue For
                    Else
                        ' A meter price of 0 means the catalog's current price without VAT is
                        ' used.
                        If pocitadlo.Cena = 0 Then
                            cena = karta.Katalog.PlatnaCenaBezDph
                        Else
                            cena = pocitadlo.Cena
                        End If

                        If pocitadlo.AktualnyStav - pocitadlo.FakturovanyStav - pocitadlo.MnozstvoNefakturovat = 0 Then
                            Continue For
                        End If
                    End If
                    polozka = New tPolFS(uowPrepocet)
                    polozka.DokladFS = doklad
                    If zakazka IsNot Nothing Then
                        polozka.Zakazka = zakazka
                    End If
                    polozka.SkladKarta = karta
                    If pocitadlo.Typ IsNot Nothing Then
                        If pocitadlo.Typ.TextNaFakture.IsNotEmpty Then
                            polozka.Nazov = pocitadlo.Typ.TextNaFakture
                        Else
                            polozka.Nazov = pocitadlo.Typ.Nazov
                        End If
                    End If
                    ' Without a meter type the name starts with the device name.
                    polozka.Nazov &= " " & pocitadlo.Zariadenie.Nazov & If(String.IsNullOrEmpty(pocitadlo.Zariadenie.SerioveCislo), "", " " + pocitadlo.Zariadenie.SerioveCislo)
                    polozka.Nazov &= $" ({pocitadlo.FakturovanyStav.ToString}-{pocitadlo.AktualnyStav.ToString})"
                    polozka.Katalog = polozka.SkladKarta.Katalog
                    polozka.MJ = polozka.Katalog.MJ
                    polozka.CenaBezDph = cena
                    polozka.NakupnaCenaZCennikaBezDPH = pocitadlo.CenaNakup
                    ' Example: AktualnyStav 1500, FakturovanyStav 1200 and MnozstvoNefakturovat 50
                    ' give a quantity of 250 and a name ending "(1200-1500)". Afterwards
                    ' FakturovanyStav is 1500, FakturovanyStavPred1 is 1200 and
                    ' FakturovanyStavPred2 takes the previous FakturovanyStavPred1.
                    polozka.Vydaj = pocitadlo.AktualnyStav - pocitadlo.FakturovanyStav - pocitadlo.MnozstvoNefakturovat
                    polozka.Vydaj_mj = polozka.Vydaj
                    ' ProtiOid ties the invoice line to the meter it bills.
                    polozka.ProtiOid = pocitadlo.Oid
                    pocitadlo.DatumFa = datum
                    pocitadlo.CisloFa = doklad.CisloFa
                    pocitadlo.FakturovanyStavPred2 = pocitadlo.FakturovanyStavPred1
                    pocitadlo.FakturovanyStavPred1 = pocitadlo.FakturovanyStav
                    pocitadlo.FakturovanyStav = pocitadlo.AktualnyStav
                    pocitadlo.FakturovaneMnozstvo = polozka.Vydaj_mj
                    ' The newest entry is put in front of the existing history, one entry per
                    ' line.
                    pocitadlo.HistoriaFakturacie = $"FA: {pocitadlo.CisloFa.ToString} {pocitadlo.DatumFa.ToString("dd.MM.yyyy")}; množstvo: {polozka.Vydaj_mj.ToString} (FA stav: {pocitadlo.FakturovanyStav.ToString}; Pôv.stav: {pocitadlo.FakturovanyStavPred1.ToString}){vbCrLf}{pocitadlo.HistoriaFakturacie}"
                Next
                ' Lines that existed before this device's meters keep their relative order by
                ' iPoradieRiadku. The meter lines just added follow, sorted by catalog number (a
                ' missing catalog sorts as empty), and all lines are renumbered from 1. This runs
                ' once per device item, so the whole document is renumbered each time.
                Dim itemsFromMonitors = doklad.Polozky.Cast(Of tPolFS)().Take(count1).OrderBy(Function(x) x.iPoradieRiadku).ToList()
                Dim items = doklad.Polozky.Cast(Of tPolFS)().Skip(count1).OrderBy(Function(x) If(x.Katalog?.Cislo, String.Empty)).ToList()

                Dim poradie = 1
                For Each item In itemsFromMonitors.Concat(items)
                    item.iPoradieRiadku = poradie
                    poradie += 1
                Next

            End If
        Next

    End Sub

#End Region

#Region "Aktualizácia norritec úhrad poslané na úhradu"

    ''' <summary>
    ''' Recalculates the sent-for-payment state of each balance record whose TypPlatby is Výdaj.
    ''' Oids are read through uow, but each record is loaded and changed in uowPrepocet. The
    ''' returned StringBuilder gets no lines in this method.
    ''' </summary>
    Public Function PrepocetNorritecAktualizujPoslane(uow As UnitOfWorkEcoSun) As StringBuilder
        Dim saldo As tSaldo = Nothing
        Dim sb As New StringBuilder

        RaiseEvent Priebeh("Aktualizácia norritec úhrad", "Načítanie saldo úhrad", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)

        Dim Qsalda = New XPQuery(Of tSaldo)(uow)
        ' The query is deferred, so Count and For Each run it against uow when they are reached.
        Dim listNorritecOids = From norritec In Qsalda Where norritec.TypPlatby = eTypPlatbySaldo.Výdaj Select norritec.Oid

        RaiseEvent Priebeh("Aktualizácia norritec úhrad poslane na úhradu", String.Empty, listNorritecOids.Count.ToString, -10, True, False)

        Dim index = 0
        For Each oid In listNorritecOids
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            index += 1
            ' index is incremented first, so the first commit comes after 99 records have been
            ' changed, just before the 100th is loaded.
            If index Mod 100 = 0 Then
                uowPrepocet.CommitChanges()
            End If

            ' Every 1000th step commits, disposes and starts a new unit of work, so objects loaded
            ' so far are no longer held. At 1000 the 100-step commit above has already run too.
            If index Mod 1000 = 0 Then
                uowPrepocet.CommitChanges()
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If

            ' Each record is reloaded by Oid in the current uowPrepocet, so it belongs to the unit
            ' of work that will commit it.
            saldo = uowPrepocet.GetObjectByKey(Of tSaldo)(oid)
            RaiseEvent Priebeh($"{index}/{listNorritecOids.Count} Saldo {saldo.CisloDokladu}", String.Empty, String.Empty, index, True, False)

            ' Both flags are set on the record before PrepocetPoslane runs, so that call sees
            ' them.
            saldo.NepocitajUhrady = True
            saldo.WriteLog = False

            saldo.PrepocetPoslane(True)
        Next
        ' Commits the records changed since the last batch and disposes the last unit of work.
        If uowPrepocet IsNot Nothing Then
            uowPrepocet.CommitChanges()
            uowPrepocet.Dispose()
        End If
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return sb
    End Function

#End Region

End Class
