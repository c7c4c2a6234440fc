' Generates, recomputes and pays saldo records shown in the grid panel, and supplies toolbar
' check-edit helpers that turn fields of the current document line into grid filter criteria.
' GenerujOprPolSaldo filters and selects grid rows, then creates adjustment items in the panel's
' Uow and commits once at the end. The bulk payment handler works in its own UnitOfWorkEcoSun: it
' narrows an XPQuery through DajZaznamyPodlaVyberu and FiltrujRozdielOdDO, then creates one
' tSaldoPol per open balance. When journaling is chosen it hands each payment to
' GenerujZapisDoDennika, which commits that payment's Uow itself. Each nested helper overrides
' NastavCriteria to set CriteriaVyber or clear it to Nothing.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Partial Public Class uPanelGridSaldo
  Inherits uPanelGrid
  Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Creates one tOpravnaPolozkaSaldo per selected FaktúryPrijaté row, using tiers read from the
    ''' dialog. Tiers are tested in the order 3, 2, 1 and the first whose day limit is exceeded
    ''' wins. Example: Rozdiel 1000, 200 days overdue, Dni3 = 365, Dni2 = 180, Percenta2 = 50 and
    ''' earlier items summing 100 give 1000 * 50 / 100 - 100 = 400.
    ''' </summary>
    Private Sub GenerujOprPolSaldo(ByVal criteriaVyber As CriteriaOperator,
                                   ByVal lDruhDokladu As tDruhUctDokladu,
                                   ByVal lUcetMD As tUcetAnalytika,
                                   ByVal lUcetDL As tUcetAnalytika,
                                   dlg As FormGenOprPol)
        ' The filter replaces the user's active grid filter, and SelectAll then selects exactly
        ' the rows that pass it.
        GridView.ActiveFilterCriteria = criteriaVyber
        GridView.SelectAll()
        AplikaciaWin.AktualizujProgress("Generovanie opravných položiek", _
                              String.Empty, _
                              GridView.SelectedRowsCount, -1, True, False)
        Dim zoznamPolozek As New List(Of tSaldo)
        For i As Integer = 0 To GridView.SelectedRowsCount - 1
            ' The flag is reset so the next progress run does not start cancelled. Rows handled
            ' before cancelling are still committed below.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
#Region "Trans Fact Prop"
            Dim fp As tSaldo = GetRowPodlaTypu(GridView.GetSelectedRows(i))
#End Region
            If fp.Agenda = eSaldoAgenda.FaktúryPrijaté Then
                Dim oOpravnaPolozkaSaldo As New tOpravnaPolozkaSaldo(Uow)
                oOpravnaPolozkaSaldo.Saldo = fp
                oOpravnaPolozkaSaldo.Datum = dlg.BDateEditDatumDokladu.DateTime
                oOpravnaPolozkaSaldo.DruhDokladu = lDruhDokladu
                ' CLng throws if the document number text is not numeric, which aborts the whole
                ' run before anything is committed.
                oOpravnaPolozkaSaldo.CisloDokladu = CLng(dlg.BTextEditCisloDokladu.Text)
                oOpravnaPolozkaSaldo.UcetMD = lUcetMD
                oOpravnaPolozkaSaldo.UcetDL = lUcetDL
                Dim sumOpravnePolozky = 0D

                ' Counts days from the due date to the closing date. The result is negative when
                ' the invoice is not yet due, so no tier matches.
                Dim pocetDni As Integer = (dlg.BDateEditDatumUctovnejUzavierky.DateTime - fp.DatumSplatnosti).Days
                ' Earlier amounts are summed only when the row holds more than one item. Otherwise
                ' sumOpravnePolozky stays 0.
                If fp.OpravnePolozky.Count > 1 Then
                    sumOpravnePolozky = fp.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo).Sum(Function(pol) pol.CiastkaOpUctovna)
                End If
                ' The tax amount copies the accounting amount only when the dialog's tax check box
                ' is on.
                If fp.Rozdiel <> 0 AndAlso pocetDni > CInt(dlg.BTextEditDni3.Text) Then
                    oOpravnaPolozkaSaldo.CiastkaOpUctovna = fp.Rozdiel * CDec(dlg.BTextEditPercenta3.Text) / 100 - sumOpravnePolozky
                    If dlg.BCheckEditDanOprPol.Checked Then oOpravnaPolozkaSaldo.CiastkaOpDanova = oOpravnaPolozkaSaldo.CiastkaOpUctovna
                ElseIf fp.Rozdiel <> 0 AndAlso pocetDni > CInt(dlg.BTextEditDni2.Text) Then
                    oOpravnaPolozkaSaldo.CiastkaOpUctovna = fp.Rozdiel * CDec(dlg.BTextEditPercenta2.Text) / 100 - sumOpravnePolozky
                    If dlg.BCheckEditDanOprPol.Checked Then oOpravnaPolozkaSaldo.CiastkaOpDanova = oOpravnaPolozkaSaldo.CiastkaOpUctovna
                ElseIf fp.Rozdiel <> 0 AndAlso pocetDni > CInt(dlg.BTextEditDni1.Text) Then
                    oOpravnaPolozkaSaldo.CiastkaOpUctovna = fp.Rozdiel * CDec(dlg.BTextEditPercenta1.Text) / 100 - sumOpravnePolozky
                    If dlg.BCheckEditDanOprPol.Checked Then oOpravnaPolozkaSaldo.CiastkaOpDanova = oOpravnaPolozkaSaldo.CiastkaOpUctovna
                ElseIf fp.Rozdiel = 0 AndAlso sumOpravnePolozky <> 0 Then
                    oOpravnaPolozkaSaldo.CiastkaOpUctovna = -sumOpravnePolozky
                    If dlg.BCheckEditDanOprPol.Checked Then oOpravnaPolozkaSaldo.CiastkaOpDanova = oOpravnaPolozkaSaldo.CiastkaOpUctovna
                Else
                    ' Deletes the new object from the unit of work so that no item is saved for
                    ' this row.
                    Uow.Delete(oOpravnaPolozkaSaldo)
                End If
                ' Drops items whose computed amount is exactly zero, for example when the tier
                ' amount equals the sum already booked.
                If oOpravnaPolozkaSaldo.CiastkaOpUctovna = 0 Then Uow.Delete(oOpravnaPolozkaSaldo)
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Single commit for all rows created in the loop.
        Uow.CommitChanges()
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim mostikParams As New MostikParams()
        ' CType throws if the parent form is not a GridSaldo.
        Dim sF = CType(ParentForm, GridSaldo)
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(sF.AplikaciaWin, eMostikyEcoSun.SaldoCiselnikUcty, mostikParams)
    End Sub

    ''' <summary>
    ''' Recomputes PoslaneZapocet as the offset amounts minus the payments whose Tabulka contains
    ''' "Zapocet". Example: offsets 300 and 200 with a 150 payment give 350. Only rows whose current
    ''' value is nonzero are updated, so rows at zero stay at zero.
    ''' </summary>
    Private Sub BarButtonItemAktualizovatPoslaneNaZapocet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizovatPoslaneNaZapocet.ItemClick
        Dim pocet = 0
        ' Suppresses grid redraws while rows change. It must stay paired with EndDataUpdate below.
        GridView.BeginDataUpdate()
        For i As Integer = 0 To GridView.DataRowCount - 1
            Dim rowHandle = GridView.GetRowHandle(i)
#Region "Trans Fact Prop"
            Dim fp = TryCast(GridView.GetRow(rowHandle), tSaldo)
#End Region
            If fp Is Nothing Then Continue For
            ' Runs two queries per grid row, both keyed by the saldo Oid.
            Dim zapocty As New XPCollectionSun(Of tVzajomnyZapocetPolozky)(Uow, CriteriaOperator.Parse("Saldo.Oid = ?", fp.Oid))
            Dim uhrady As New XPCollectionSun(Of tSaldoPol)(Uow, CriteriaOperator.Parse("Saldo.Oid = ?", fp.Oid))
            Dim sumZapocty = 0D
            For Each zapocet In zapocty
                sumZapocty += zapocet.Zapocet
            Next
            Dim sumUhrady = 0D
            For Each uhrada In uhrady

                ' Payments with no Tabulka are skipped rather than failing on Contains.
                If uhrada?.Tabulka IsNot Nothing Then
                    If uhrada.Tabulka.Contains("Zapocet") Then
                        sumUhrady += uhrada.Uhrada
                    End If
                End If
            Next
            Dim poslaneNaZapocet = sumZapocty - sumUhrady
            If fp.PoslaneZapocet <> 0 Then
                fp.PoslaneZapocet = poslaneNaZapocet
                pocet += 1
            End If
        Next
        GridView.EndDataUpdate()
        ' Commits and refreshes only when at least one row changed.
        If pocet > 0 Then
            Uow.CommitChanges()
            RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItemHromUhrada_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromUhrada.ItemClick
        ' A separate unit of work means these payments commit independently of the panel's Uow.
        ' RefreshGrid afterwards reloads the shown data.
        Dim oUow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim dlg As New GenerovanieUhrad(oAplikaciaWin, oUow, ParentForm)
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim datum As Date = dlg.Datum
#Region "Trans Fact Prop"
        Dim ucet As tUcetAnalytika = dlg.Ucet
#End Region
        Dim druh As tDruhUctDokladu = dlg.Druh
        Dim cislo As Long = dlg.Cislo
        Dim formaUhrady As eFormaUhrady = dlg.FormaUhrady
        Dim zApolicka As tAgendaPenaznyDennik = dlg.Agenda
        Dim filtrujRozdiel As Boolean = dlg.BCheckEdit1.Checked
        ' CDec of an empty edit value yields 0, so an empty bound becomes zero.
        Dim rozdieloD As Decimal = CDec(dlg.BCalcEditRozdielOd.EditValue)
        Dim rozdieloDo As Decimal = CDec(dlg.BCalcEditRozdielDo.EditValue)
        ' The query is deferred. The filters below compose into it, and it runs only when
        ' enumerated in the loop.
        Dim zaznamy = (From k As tSaldo In New XPQuery(Of tSaldo)(oUow) Select k)

        zaznamy = DajZaznamyPodlaVyberu(dlg.BRadioGroupVyberZGridu1.EditValue, zaznamy)
        If filtrujRozdiel Then
            zaznamy = FiltrujRozdielOdDO(zaznamy, rozdieloD, rozdieloDo)
        End If

        For Each notFa In zaznamy
            ' Each open balance is paid in full. For example, Rozdiel 120.50 gives Uhrada 120.50.
            ' CisloDokladu is copied from the saldo but is overwritten when journaling.
            If notFa.Rozdiel <> 0 Then
                Dim uhrada As New tSaldoPol(oUow)
                uhrada.Saldo = notFa
                uhrada.RokZdroja = oAplikaciaData.ROT.AppRok.Rok
                uhrada.Typ = eSaldoPolTyp.Úhrada
                uhrada.FormaUhrady = formaUhrady
                uhrada.Datum = datum
                uhrada.Ucet = ucet
                uhrada.DruhDokladu = druh
                uhrada.CisloDokladu = notFa.CisloDokladu
                uhrada.Uhrada = notFa.Rozdiel

                ' GenerujZapisDoDennika commits on each call, so in this mode each payment is
                ' saved immediately rather than at the final commit.
                If dlg.IsJU Then
                    GenerujZapisDoDennika(uhrada, zApolicka, Nothing)
                End If
            End If
        Next

        oUow.CommitChanges()
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Creates a cash-journal entry for the payment, and a new journal document when pd is Nothing.
    ''' It links the entry and the payment in both directions, copies the entry's document type and
    ''' number back onto the payment, then commits the payment's unit of work.
    ''' </summary>
    Public Shared Sub GenerujZapisDoDennika(ByVal uhrada As tSaldoPol, ByVal pAgenda As tAgendaPenaznyDennik, ByVal pd As tPenaznyDennikDoklad)
        If (pd Is Nothing) Then
            pd = New tPenaznyDennikDoklad(uhrada.Uow)
        End If
        pd.AgendaDennik = pAgenda
        Dim zapisDoDennika = New tPenaznyDennik(uhrada.Uow)
        zapisDoDennika.DennikDoklad = pd
        zapisDoDennika.ZapisUhraduDoDennika(uhrada, uhrada.Saldo)
#Region "Trans Fact Code"
        zapisDoDennika.Saldo = uhrada.Saldo
#End Region
        zapisDoDennika.Uhrada = uhrada
        ' A fresh Guid is assigned when the entry's version is EndOfDay or it has no Oid yet. The
        ' payment stores that Oid on the next line.
        If zapisDoDennika.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.EndOfDay OrElse zapisDoDennika.Oid = Guid.Empty Then zapisDoDennika.Oid = Guid.NewGuid
        uhrada.OidPenaznyDennikPol = zapisDoDennika.Oid

        uhrada.DruhDokladu = zapisDoDennika.DruhDokladu
        uhrada.CisloDokladu = zapisDoDennika.CisloDokladu
        uhrada.Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive. If rozdielOd is greater than rozdielDo, no records match.
    ''' </summary>
    Private Function FiltrujRozdielOdDO(zaznamy As IQueryable(Of tSaldo), rozdielOd As Decimal, rozdielDo As Decimal) As IQueryable(Of tSaldo)
        zaznamy = zaznamy.Where(Function(f) f.Rozdiel >= rozdielOd AndAlso f.Rozdiel <= rozdielDo)
        Return zaznamy
    End Function

    ''' <summary>
    ''' Oznacene keeps only the Oids of selected or focused rows, ZaZobrazene leaves the query
    ''' unchanged, and PodlaFiltrov keeps records whose OznacX is "X". Any other value returns the
    ''' query as passed in.
    ''' </summary>
    Private Function DajZaznamyPodlaVyberu(editValue As Object, zaznamy As IQueryable(Of tSaldo)) As IQueryable(Of tSaldo)
        Select Case CType(editValue, eAkeZaznamyGridu)
            Case eAkeZaznamyGridu.Oznacene
                ' ToList reads the grid rows once. The Oid sequence is then used as a Contains
                ' test inside the query.
                Dim listOznacenych = (From row In GetSelectedOrFocusedRows()
                                      Select GridView.GetRow(row)).ToList
                Dim lOid = (From f As tSaldo In listOznacenych.Cast(Of tSaldo) Select f.Oid)
                zaznamy = zaznamy.Where(Function(f) lOid.Contains(f.Oid))
            Case eAkeZaznamyGridu.ZaZobrazene
                'Nic netreba robit
            Case eAkeZaznamyGridu.PodlaFiltrov
                zaznamy = zaznamy.Where(Function(f) f.OznacX = "X")
        End Select
        Return zaznamy
    End Function

    ''' <summary>
    ''' Filters the grid to rows whose TypPlatby equals that of the current document line.
    ''' </summary>
    Public Class VyberPVHelper
        Inherits ToolbarCheckEditHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        ''' <summary>
        ''' The base method runs first, then CriteriaVyber is set, or cleared to Nothing when
        ''' unchecked.
        ''' </summary>
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            Dim sPanel = CType(Panel, uPanelGridSaldo)
            If check Then
                CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}=?", "TypPlatby"), sPanel.SaldoHelper.DokladPol.TypPlatby)
            Else
                CriteriaVyber = Nothing
            End If
        End Sub
    End Class

    ''' <summary>
    ''' With a currency set, it compares the rounded absolute CmRozdiel with the rounded
    ''' CiastkaCMAbs. For example, -45.678 and 45.68 both round to 45.68 and match. Without a
    ''' currency, Abs(Rozdiel) must equal CiastkaAbs exactly.
    ''' </summary>
    Public Class VyberCiastkaHelper
        Inherits ToolbarCheckEditHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            Dim sPanel = CType(Panel, uPanelGridSaldo)
            If check Then
                If sPanel.SaldoHelper.DokladPol.Mena IsNot Nothing Then
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("Round(Abs({0}),2)=?", "CmRozdiel"), Math.Round(sPanel.SaldoHelper.DokladPol.CiastkaCMAbs, 2))
                Else
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("Abs({0})=?", "Rozdiel"), sPanel.SaldoHelper.DokladPol.CiastkaAbs)
                End If
            Else
                CriteriaVyber = Nothing
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Matches rows whose VarSymbol starts with the line's VS. When the Britetix flag is set, rows
    ''' whose organization id starts with that VS also match. An empty VS gives no filter.
    ''' </summary>
    Public Class VyberVSHelper
        Inherits ToolbarCheckEditHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            Dim sPanel = CType(Panel, uPanelGridSaldo)
            If check Then
                If sPanel.SaldoHelper.DokladPol.VS.IsEmpty Then
                    CriteriaVyber = Nothing
                Else
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("StartsWith({0},?)", "VarSymbol"), sPanel.SaldoHelper.DokladPol.VS)
                    If Panel.Uow.AplikaciaData.SpolocneAppData.Britetix Then
                        CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("StartsWith(Organizacia.IdOrganizacie,?)", sPanel.SaldoHelper.DokladPol.VS))
                    End If
                End If
            Else
                CriteriaVyber = Nothing
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Matches rows whose Organizacia equals the line's organization by Oid. When the line has no
    ''' organization, no filter is applied.
    ''' </summary>
    Public Class VyberOrgHelper : Inherits ToolbarCheckEditHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            Dim sPanel = CType(Panel, uPanelGridSaldo)
            If check Then
                If sPanel.SaldoHelper.DokladPol.Organizacia IsNot Nothing Then
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}=?", "Organizacia"), sPanel.SaldoHelper.DokladPol.Organizacia.Oid)
                Else
                    CriteriaVyber = Nothing
                End If
            Else
                CriteriaVyber = Nothing
            End If
        End Sub
    End Class
End Class
