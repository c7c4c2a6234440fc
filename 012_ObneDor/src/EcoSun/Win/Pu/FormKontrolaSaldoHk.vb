' Runs a read-only comparison of subledger balances against the journal and general ledger for a
' range of periods, and shows the result in five linked grids: summary, partners, documents, items
' and checks. btnKontrola_Click builds and validates the parameters, loads a snapshot and computes
' the result on a worker thread under a cancellation token, and then ZobrazVysledok replaces each
' grid's collection with one built from the matching result table. Double-clicking a row stores a
' drill-down criterion per grid in FiltrePrekliku, and FiltrujRozdiely merges it with the
' "differences only" checkbox. The Zrusenie field also serves as the running flag: while it is
' set, parameter changes are ignored, a second run is refused and the window cannot close. Other
' buttons open the underlying saldo, journal or source document in the year it belongs to, or
' print or export the active grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormKontrolaSaldoHk

#Region "Konštruktory"
    ''' <summary>
    ''' Designer constructor; PociatocneObdobia stays Nothing, so Load preselects the full period
    ''' range.
    ''' </summary>
    Sub New()
        InitializeComponent()
        InicializujGridy()
    End Sub

    ''' <summary>
    ''' obdobia optionally preselects periods: Load keeps only values from 0 to PocetObdobi and uses
    ''' their minimum and maximum. For example, {3, 7, 99} in a 12-period year gives the range 3–7.
    ''' </summary>
    Sub New(ByVal app As AplikaciaWin, Optional ByVal obdobia As Integer() = Nothing)
        MyBase.New(app)
        InitializeComponent()
        InicializujGridy()
        PociatocneObdobia = obdobia
    End Sub

    ''' <summary>
    ''' Copies each panel's GridView into the WithEvents fields so that the Handles clauses below
    ''' attach to them; it must run after InitializeComponent has created the panels.
    ''' </summary>
    Private Sub InicializujGridy()
        viewSuhrn = gridSuhrn.GridView
        viewPartneri = gridPartneri.GridView
        viewDoklady = gridDoklady.GridView
        viewPolozky = gridPolozky.GridView
        viewKontroly = gridKontroly.GridView
    End Sub
#End Region

    Private WithEvents viewSuhrn As GridView
    Private WithEvents viewPartneri As GridView
    Private WithEvents viewDoklady As GridView
    Private WithEvents viewPolozky As GridView
    Private WithEvents viewKontroly As GridView

    Private PociatocneObdobia As Integer()

    ''' <summary>
    ''' Stays True until Load has set the initial control values, so those assignments do not
    ''' trigger ParametreZmenene and clear the form.
    ''' </summary>
    Private Inicializujem As Boolean = True

    ''' <summary>
    ''' Nothing means there is no current result; the output and open buttons check it before doing
    ''' anything.
    ''' </summary>
    Private Vysledok As KontrolaSaldoHk.Vysledok
    ''' <summary>
    ''' Non-Nothing only while a run is in progress: it is created in btnKontrola_Click and disposed
    ''' and cleared in its Finally block.
    ''' </summary>
    Private Zrusenie As Threading.CancellationTokenSource

    ''' <summary>
    ''' Drill-down criterion per grid, set by the double-click handlers and combined with the
    ''' checkbox filter in FiltrujRozdiely.
    ''' </summary>
    Private ReadOnly FiltrePrekliku As New Dictionary(Of uPanelGrid, CriteriaOperator)
    Private UowPrehladu As UnitOfWorkEcoSun
    ''' <summary>
    ''' The collection currently bound to each grid; each new result replaces it and the old one is
    ''' disposed.
    ''' </summary>
    Private ReadOnly KolekciePrehladu As New Dictionary(Of uPanelGrid, XPCollectionSun)

    ''' <summary>
    ''' Runs only once, because the unit of work is the guard; both Load and ZobrazVysledok call it.
    ''' </summary>
    Private Sub InicializujPrehlad()
        If UowPrehladu IsNot Nothing Then Exit Sub
        UowPrehladu = New UnitOfWorkEcoSun(AplikaciaData)
        Dim triedy() As Type = {GetType(tKontrolaSaldoHkSuhrn), GetType(tKontrolaSaldoHkPartner),
                                GetType(tKontrolaSaldoHkDoklad), GetType(tKontrolaSaldoHkPolozka),
                                GetType(tKontrolaSaldoHkPredkontrola)}
        Dim gridy() As uPanelGrid = {gridSuhrn, gridPartneri, gridDoklady, gridPolozky, gridKontroly}
        ' triedy and gridy are parallel arrays, so index i pairs each grid with its row class.
        For i As Integer = 0 To gridy.Length - 1
            Dim grid As uPanelGrid = gridy(i)
            Dim kolekcia As XPCollectionSun =
                KontrolaSaldoHkPrehlad.VytvorKolekciu(UowPrehladu, triedy(i), Nothing)
            KolekciePrehladu.Add(grid, kolekcia)
            grid.LenPrehlad = True
            grid.InitAsParent(kolekcia, Nothing, AplikaciaWin, True, True, Nothing)
            grid.GridControl.DataSource = kolekcia
            grid.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
            grid.SkrytAZakazatEditTlacitka()
            grid.BarButtonItemHromadnaZmena.Enabled = False
            ' The flag is read before NastavGrid rebuilds the columns; when a saved layout exists
            ' it is reapplied afterwards, so it takes precedence over the default columns.
            Dim layoutNacitany As Boolean = grid.LayoutNacitany
            NastavGrid(grid)
            If layoutNacitany Then LayNew.NacitajPanel(grid)
            ' priesálové rozdiely sú len prehľad; oprava vznikne zdrojovými doklady.
            grid.GridView.OptionsBehavior.Editable = False
            grid.BarButtonItemHromadnaZmena.Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' Skipped in the designer or without application data; it sets the period spinners to the
    ''' current year's range.
    ''' </summary>
    Private Sub FormKontrolaSaldoHk_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode OrElse AplikaciaData Is Nothing Then Exit Sub
        InicializujPrehlad()
        Dim rok As AppRok = AplikaciaData.ROT.AppRok
        lblRok.Text = $"Rok {rok.Rok} ({rok.RokuZaciatok:dd.MM.yyyy} – {rok.RokuKoniec:dd.MM.yyyy})"
        spinOd.Properties.MaxValue = rok.PocetObdobi
        spinDo.Properties.MaxValue = rok.PocetObdobi
        ' Default range is 0 to the last period, where 0 is the opening state.
        spinOd.Value = 0
        spinDo.Value = rok.PocetObdobi
        If PociatocneObdobia IsNot Nothing Then
            Dim obd() As Integer = PociatocneObdobia.Where(Function(x) x >= 0 AndAlso x <= rok.PocetObdobi).ToArray
            If obd.Length > 0 Then
                spinOd.Value = obd.Min
                spinDo.Value = obd.Max
            End If
        End If
        ' Index 0 assigns periods by source; index 1 sets PodlaDatumu, which assigns them by date.
        cmbObdobie.SelectedIndex = 0
        ' From here on, any parameter change invalidates the result.
        Inicializujem = False
        lblStav.Text = "Vyberte rozsah a spustite kontrolu. Údaje sa iba čítajú; obdobie 00 znamená počiatočný stav."
    End Sub

    ''' <summary>
    ''' Requires both receivables and payables rights to be other than Ziadny; with no current user
    ''' it returns False.
    ''' </summary>
    Private Function MaPristup() As Boolean
        Dim uzivatel = AplikaciaData?.AktualnyUzivatel
        Return uzivatel IsNot Nothing AndAlso uzivatel.Pristup("PristupPohladavky") <> ePristup.Ziadny AndAlso
            uzivatel.Pristup("PristupZavazky") <> ePristup.Ziadny
    End Function

    ''' <summary>Naplní prehľad po ukončenom prepočte; chyba čítania výsledok nenapĺňa.</summary>
    Friend Sub ZobrazVysledok(ByVal vysl As KontrolaSaldoHk.Vysledok)
        ' Makes sure the collections and unit of work exist even if a result arrives before Load.
        InicializujPrehlad()
        Vysledok = vysl
        FiltrePrekliku.Clear()
        ' The order must match gridy; the Podklady table feeds the items grid.
        Dim zdroje() As DataTable = {vysl.Suhrn, vysl.Partneri, vysl.Doklady, vysl.Podklady, vysl.Kontroly}
        Dim gridy() As uPanelGrid = {gridSuhrn, gridPartneri, gridDoklady, gridPolozky, gridKontroly}
        For i As Integer = 0 To gridy.Length - 1
            Dim grid As uPanelGrid = gridy(i)
            ' The old collection is disposed only after the grid is bound to the new one, so the
            ' grid never points at a disposed collection.
            Dim datovyPortal As XPCollectionSun = KolekciePrehladu(grid)
            Dim datovaKolekcia As XPCollectionSun =
                KontrolaSaldoHkPrehlad.VytvorKolekciu(UowPrehladu, grid.ObjectType,
                                                      zdroje(i))
            KolekciePrehladu(grid) = datovaKolekcia
            grid.DataSource = datovaKolekcia
            grid.GridControl.DataSource = datovaKolekcia
            datovyPortal.Dispose()
        Next
        lblStav.Text = vysl.Protokol
        btnExport.Enabled = True
        btnTlac.Enabled = True
        btnSaldo.Enabled = True
        btnDennik.Enabled = True
        btnZdroj.Enabled = True
        ' Drill-down filters were cleared above, so only the checkbox filter is reapplied.
        FiltrujRozdiely()
    End Sub

    ''' <summary>
    ''' Keeps the columns when RestoreDefaultGridColumns reports success; otherwise it rebuilds them
    ''' from the row class.
    ''' </summary>
    Private Sub NastavGrid(ByVal grid As uPanelGrid)
        Dim view As GridView = grid.GridView
        If grid.RestoreDefaultGridColumns(view, False) Then Exit Sub
        view.Columns.Clear()
        view.PopulateColumns()
        Dim zakladneStlpce() As String = {"Ucet", "Obdobie", "Stav", "SaldoPredpis", "SaldoUhrada", "SaldoMD", "SaldoDal",
            "DennikMD", "DennikDal", "RozdielMD", "RozdielDal", "RozdielKS", "HkRozdielMD", "HkRozdielDal"}
        ' DisplayablePropertiesSun is a semicolon-separated list of field names.
        Dim zobrOFCele() As String = CType(grid.DataSource, XPCollectionSun).DisplayablePropertiesSun.Split(";"c)
        For Each col As GridColumn In view.Columns
            Dim colType As Type = col.ColumnType
            ' True means the column is hidden and excluded from customization: this happens when
            ' the field is not in the displayable list, is a Guid, or is one of the listed helper
            ' fields.
            Dim support As Boolean =
                Not (zobrOFCele.Contains(col.FieldName) AndAlso colType IsNot GetType(Guid)) OrElse
                {"Rozdiel", "Skupina", "ZdrojTabulka", "RokZdroja", "OrganizaciaKluce", "PrvyRozdiel"}.Contains(col.FieldName)
            Dim xpmember As XPMemberInfo = CType(UowPrehladu, DevExpress.Xpo.Session).GetClassInfo(grid.ObjectType).FindMember(col.FieldName)
            If xpmember IsNot Nothing Then col.Caption = xpmember.DisplayName
            col.OptionsColumn.ShowInCustomizationForm = Not support
            ' The summary grid shows only fields from zakladneStlpce; the other grids show every
            ' supported field.
            col.Visible = Not support AndAlso (view IsNot viewSuhrn OrElse zakladneStlpce.Contains(col.FieldName))
            ' Summary column order follows zakladneStlpce, so Ucet comes first, then Obdobie, then
            ' Stav.
            If view Is viewSuhrn AndAlso col.Visible Then col.VisibleIndex = Array.IndexOf(zakladneStlpce, col.FieldName)
            If colType Is GetType(Decimal) Then
                col.DisplayFormat.FormatType = FormatType.Numeric : col.DisplayFormat.FormatString = "n2"
            End If
        Next
        ' Best-fit widths are overridden on the summary grid: Stav gets 135, Ucet and Obdobie get
        ' 65, and every other visible column gets 90.
        view.BestFitColumns()
        If view Is viewSuhrn Then
            For Each col As GridColumn In view.Columns
                If col.Visible Then col.Width = If(col.FieldName = "Stav", 135,
                    If(col.FieldName = "Ucet" OrElse col.FieldName = "Obdobie", 65, 90))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Colors rows by their Stav text in the summary, partners and documents grids; the items and
    ''' checks grids are not handled.
    ''' </summary>
    Private Sub NastavFarbuRiadka(ByVal sender As Object, ByVal e As RowStyleEventArgs) _
        Handles viewSuhrn.RowStyle, viewPartneri.RowStyle, viewDoklady.RowStyle
        Dim grid As GridView = CType(sender, GridView)
        Dim riadok As tKontrolaSaldoHkRiadok = TryCast(grid.GetRow(e.RowHandle), tKontrolaSaldoHkRiadok)
        ' Rows whose class has no Stav member keep the default appearance.
        If riadok Is Nothing OrElse riadok.ClassInfo.FindMember("Stav") Is Nothing Then Exit Sub
        Dim stav As String = CStr(riadok.GetMemberValue("Stav"))
        ' Orange marks rows to verify or within tolerance; red marks text containing "Rozdiel" or
        ' starting with "A –" or "B –". The first matching test wins.
        If stav = "Preveriť" OrElse stav = "V tolerancii" Then
            e.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        ElseIf stav.Contains("Rozdiel") OrElse stav.StartsWith("A –") OrElse stav.StartsWith("B –") Then
            e.Appearance.ForeColor = System.Drawing.Color.Firebrick
        End If
        ' Summary rows with PrvyRozdiel set are also shown in bold.
        If TypeOf riadok Is tKontrolaSaldoHkSuhrn AndAlso
            CType(riadok, tKontrolaSaldoHkSuhrn).PrvyRozdiel Then e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
    End Sub

    ''' <summary>
    ''' Empties the existing collections and clears every filter, but keeps the collections and the
    ''' unit of work for the next result; the output and open buttons are disabled until a new
    ''' result arrives.
    ''' </summary>
    Private Sub Vyprazdni()
        Vysledok = Nothing
        FiltrePrekliku.Clear()
        For Each pohlad As KeyValuePair(Of uPanelGrid, XPCollectionSun) In KolekciePrehladu
            pohlad.Value.Filter = Nothing : pohlad.Value.FixCriteria = Nothing : pohlad.Key.FixCriteria = Nothing : pohlad.Value.RemoveAll()
        Next
        btnExport.Enabled = False : btnTlac.Enabled = False : btnSaldo.Enabled = False : btnDennik.Enabled = False
        btnZdroj.Enabled = False
    End Sub

    ''' <summary>
    ''' Disposes the grid collections before the unit of work they were created in.
    ''' </summary>
    Private Sub FormKontrolaSaldoHk_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        For Each portal As XPCollectionSun In KolekciePrehladu.Values
            portal.Dispose()
        Next
        KolekciePrehladu.Clear()
        UowPrehladu?.Dispose()
        UowPrehladu = Nothing
    End Sub

    Private Sub ParametreZmenene(ByVal sender As Object, ByVal e As EventArgs) _
        Handles spinOd.EditValueChanged, spinDo.EditValueChanged, spinTolerancia.EditValueChanged,
                txtUcty.EditValueChanged, cmbObdobie.SelectedIndexChanged
        ' Ignores changes during Load and during a run; any other change discards the current
        ' result.
        If Inicializujem OrElse Zrusenie IsNot Nothing Then Exit Sub
        Vyprazdni()
        lblStav.Text = "Parametre sa zmenili. Spustite kontrolu znova."
    End Sub

    ''' <summary>
    ''' Only signals cancellation; the running handler finishes the read and restores the form. With
    ''' no run in progress this does nothing.
    ''' </summary>
    Private Sub btnZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZrusit.Click
        Zrusenie?.Cancel()
        lblStav.Text = "Dokončujem rozpracované čítanie a ruším kontrolu…"
    End Sub

    Private Sub FormKontrolaSaldoHk_FormClosing(ByVal sender As Object,
                                                ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while a run is in progress; cancellation is requested and the user
        ' can close the window after the run ends.
        If Zrusenie Is Nothing Then Exit Sub
        ' Zavretie okna nemá odísť do zastaraných kolekcií.
        Zrusenie.Cancel()
        e.Cancel = True
        lblStav.Text = "Prebieha čítanie. Po jeho ukončení možno okno zavrieť."
    End Sub

    Private Sub chkRozdiely_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles chkRozdiely.CheckedChanged
        FiltrujRozdiely()
    End Sub

    ''' <summary>
    ''' Grids without a collection are skipped. A missing drill-down filter leaves only the Rozdiel
    ''' condition, and the checkbox affects only the summary, partners and documents grids.
    ''' </summary>
    Private Sub FiltrujRozdiely()
        For Each grid As uPanelGrid In {gridSuhrn, gridPartneri, gridDoklady, gridPolozky, gridKontroly}
            Dim pohlad As XPCollectionSun = TryCast(grid.DataSource, XPCollectionSun)
            If pohlad Is Nothing Then Continue For
            Dim filter As CriteriaOperator = If(FiltrePrekliku.ContainsKey(grid), FiltrePrekliku(grid), Nothing)
            ' A missing drill-down criterion is passed as Nothing, so only the Rozdiel condition
            ' is added.
            If chkRozdiely.Checked AndAlso {gridSuhrn, gridPartneri, gridDoklady}.Contains(grid) Then filter = CriteriaOperator.And(filter, New BinaryOperator("Rozdiel", True))
            pohlad.FixCriteria = filter : grid.FixCriteria = filter : grid.NastavCriteriaToolbarVyber()
        Next
    End Sub
    Private Sub viewSuhrn_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles viewSuhrn.DoubleClick
        Dim riadok As tKontrolaSaldoHkSuhrn = TryCast(viewSuhrn.GetFocusedRow(), tKontrolaSaldoHkSuhrn)
        If riadok Is Nothing Then Exit Sub
        ' Partners, documents and items are narrowed to the clicked account and period.
        Dim filter As CriteriaOperator = CriteriaOperator.Parse("[Ucet] = ? AND [Obdobie] = ?",
            riadok.Ucet, riadok.Obdobie)
        For Each grid As uPanelGrid In {gridPartneri, gridDoklady, gridPolozky}
            FiltrePrekliku(grid) = filter
        Next
        ' Checks also keep rows with an empty account or a negative period, so findings that
        ' belong to no account or period stay visible.
        FiltrePrekliku(gridKontroly) = CriteriaOperator.Parse(
            "([Ucet] = ? OR [Ucet] = '') AND ([Obdobie] = ? OR [Obdobie] < 0)", riadok.Ucet, riadok.Obdobie)
        FiltrujRozdiely() : karty.SelectedTabPage = kartaPartneri
    End Sub
    Private Sub viewPartneri_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles viewPartneri.DoubleClick
        Dim riadok As tKontrolaSaldoHkPartner = TryCast(viewPartneri.GetFocusedRow(), tKontrolaSaldoHkPartner)
        If riadok Is Nothing Then Exit Sub
        ' OrganizaciaKluce is a pipe-delimited list of keys; wrapping the oid in pipes matches
        ' only whole entries. For example, "|a|b|" matches "%|b|%", but a key that merely ends
        ' with b does not.
        FiltrePrekliku(gridDoklady) = CriteriaOperator.Parse("[Ucet] = ? AND [Obdobie] = ? AND [OrganizaciaKluce] LIKE ?",
            riadok.Ucet, riadok.Obdobie, "%|" & riadok.OrganizaciaOid.ToString & "|%")
        FiltrujRozdiely() : karty.SelectedTabPage = kartaDoklady
    End Sub

    Private Sub viewDoklady_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles viewDoklady.DoubleClick
        Dim riadok As tKontrolaSaldoHkDoklad = TryCast(viewDoklady.GetFocusedRow(), tKontrolaSaldoHkDoklad)
        If riadok Is Nothing Then Exit Sub
        ' Items are narrowed to the clicked document's Skupina.
        FiltrePrekliku(gridPolozky) = New BinaryOperator("Skupina", riadok.Skupina)
        FiltrujRozdiely() : karty.SelectedTabPage = kartaPolozky
    End Sub

    ''' <summary>
    ''' Clears the drill-down filters but keeps the "differences only" checkbox filter.
    ''' </summary>
    Private Sub btnVsetko_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVsetko.Click
        If Vysledok Is Nothing Then Exit Sub
        FiltrePrekliku.Clear()
        FiltrujRozdiely()
    End Sub

    Private Function AktivnyGrid() As bGridControl
        ' Single assumes that each tab page holds exactly one uPanelGrid; it throws otherwise.
        Return karty.SelectedTabPage.Controls.OfType(Of uPanelGrid).Single.GridControl
    End Function

    ''' <summary>
    ''' Maps a year label to its data context. The current year is added first; other open windows
    ''' are added only when they share the same SpolocneAppData, and the first context found for a
    ''' year wins.
    ''' </summary>
    Private Function NacitaneRoky() As Dictionary(Of String, AplikaciaData)
        Dim roky As New Dictionary(Of String, AplikaciaData) _
            From {{AplikaciaData.ROT.AppRok.Rok, AplikaciaData}}
        If AplikaciaWin.oAplikaciaMain IsNot Nothing Then
            For Each okno As AplikaciaWin In AplikaciaWin.oAplikaciaMain.ApWinDict.Values
                Dim d As AplikaciaData = okno.AplikaciaData
                If d?.ROT?.AppRok IsNot Nothing AndAlso
                    ReferenceEquals(d.SpolocneAppData, AplikaciaData.SpolocneAppData) Then
                    If Not roky.ContainsKey(d.ROT.AppRok.Rok) Then roky.Add(d.ROT.AppRok.Rok, d)
                End If
            Next
        End If
        Return roky
    End Function

    ''' <summary>
    ''' One handler for all three buttons; the sender selects which Oid column the focused row must
    ''' provide.
    ''' </summary>
    Private Sub btnOtvor_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSaldo.Click, btnDennik.Click, btnZdroj.Click
        If Vysledok Is Nothing OrElse Not MaPristup() Then Exit Sub
        Dim riadok As tKontrolaSaldoHkRiadok = TryCast(CType(AktivnyGrid().MainView, GridView).GetFocusedRow(), tKontrolaSaldoHkRiadok)
        If riadok Is Nothing Then Exit Sub
        Dim oidStlpec As String = If(sender Is btnSaldo, "SaldoOid",
                                     If(sender Is btnDennik, "DennikOid", "ZdrojOid"))
        Dim oidInfo As XPMemberInfo = riadok.ClassInfo.FindMember(oidStlpec)
        ' A missing column or an empty Guid means the row has no link to a record, so the user is
        ' pointed to the items or checks tab.
        If oidInfo Is Nothing OrElse CType(oidInfo.GetValue(riadok), Guid) = Guid.Empty Then
            Info.Oznam($"Vyberte konkrétny riadok na karte ""{kartaPolozky.Text}"" alebo ""{kartaKontroly.Text}"" s príslušnou väzbou.") : Exit Sub
        End If
        ' Only the source button uses the row's RokZdroja; otherwise, or when it is empty, the
        ' run's year is used.
        Dim rok As String = If(sender Is btnZdroj AndAlso riadok.ClassInfo.FindMember("RokZdroja") IsNot Nothing,
            CStr(riadok.GetMemberValue("RokZdroja")), Vysledok.Param.Rok.Rok)
        Dim dataZdroja As UnitOfWorkEcoSun = Nothing
        Try
            If String.IsNullOrEmpty(rok) Then rok = Vysledok.Param.Rok.Rok
            Dim roky As Dictionary(Of String, AplikaciaData) = NacitaneRoky()
            ' Only years already open in this session can be used; the exception is shown as a
            ' warning by the Catch block below.
            If Not roky.ContainsKey(rok) Then Throw New InvalidOperationException(
                "Zdrojový rok nie je načítaný. Otvorte ho štandardným postupom a kontrolu zopakujte; kontrola sama ročné tabuľky nekonvertuje.")
            ' A separate unit of work for the source year, disposed in Finally whatever the
            ' outcome.
            dataZdroja = New UnitOfWorkEcoSun(roky(rok))
            If dataZdroja Is Nothing Then Throw New InvalidOperationException(
                "Zdrojový rok nie je dostupný.")
            Dim podklad As XPObjectObneDor
            Dim editTyp As Type = Nothing
            If sender Is btnSaldo Then
                podklad = dataZdroja.GetObjectByKey(Of tSaldo)(CType(oidInfo.GetValue(riadok), Guid)) : editTyp = GetType(EditSaldo)
            ElseIf sender Is btnDennik Then
                ' A journal row opens its parent journal document, not the row itself.
                podklad = dataZdroja.GetObjectByKey(Of tDennik)(CType(oidInfo.GetValue(riadok), Guid))?.DennikDoklad : editTyp = GetType(EditDennik)
            Else
                ' ZdrojTabulka holds a type name resolved in the assembly of tSaldo; the type must
                ' derive from XPObjectObneDor.
                Dim objektTyp As Type = GetType(tSaldo).Assembly.GetType(CStr(riadok.GetMemberValue("ZdrojTabulka")), False)
                If objektTyp Is Nothing OrElse Not GetType(XPObjectObneDor).IsAssignableFrom(objektTyp) Then Throw New InvalidOperationException(
                        "Typ zdrojového dokladu nie je dostupný.")
                podklad = TryCast(dataZdroja.GetObjectByKey(objektTyp, CType(oidInfo.GetValue(riadok), Guid)), XPObjectObneDor)
                ' Bank and cash document lines are replaced by their header document.
                If TypeOf podklad Is tBankovyDokladPol Then podklad = CType(podklad, tBankovyDokladPol).BankovyDoklad
                If TypeOf podklad Is tPokladnicnyDokladPol Then podklad = CType(podklad, tPokladnicnyDokladPol).PokladnaDoklad
            End If
            If podklad Is Nothing Then Throw New InvalidOperationException(
                "Záznam už neexistuje. Obnovte kontrolu.")
            ' Opens the record in the source year's window when one is linked, otherwise in this
            ' form's application.
            Dim app As AplikaciaWin = TryCast(dataZdroja.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)
            AplikaciaWin.MainForm.SpustEditOknoEditObj(podklad, editTyp, If(app, AplikaciaWin), Nothing, EditMod.Oprava,
                podklad.GetType, Nothing, "", Nothing, Nothing, Nothing, False)
        Catch ex As Exception
            Info.Vystraha($"Podklad sa nepodarilo otvoriť: {ex.Message}")
        Finally
            dataZdroja?.Dispose()
        End Try
    End Sub

#Region "Tlač a export"
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        If Vysledok Is Nothing OrElse Not MaPristup() Then Exit Sub
        ' Exports the currently shown grid to a file the user chooses.
        Using dialog As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = "Kontrola_saldokonta_HK.xlsx"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then Vystup(dialog.FileName)
        End Using
    End Sub

    Private Sub btnTlac_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTlac.Click
        If Vysledok IsNot Nothing AndAlso MaPristup() Then Vystup(Nothing) ' Nothing znamená náhľad
    End Sub

    ''' <summary>
    ''' Nothing means preview; any other value is an Excel file path. Errors become a warning and
    ''' are not rethrown.
    ''' </summary>
    Private Sub Vystup(ByVal subor As String)
        Try
            Using system As New DevExpress.XtraPrinting.PrintingSystem
                Using link = VytvorVystup(system)
                    If subor Is Nothing Then link.ShowPreviewDialog() Else link.ExportToXlsx(subor)
                End Using
            End Using
        Catch ex As Exception
            Info.Vystraha($"Výstup kontroly sa nepodarilo vytvoriť: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a landscape link over the active grid with the run's parameters in the header; the
    ''' caller owns and disposes it, and on failure it is disposed here before the exception is
    ''' rethrown.
    ''' </summary>
    Friend Function VytvorVystup(ByVal system As DevExpress.XtraPrinting.PrintingSystem) _
        As DevExpress.XtraPrinting.PrintableComponentLink
        If Vysledok Is Nothing Then Throw New InvalidOperationException("Najprv spustite kontrolu.")
        Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(system)
        pcl.Component = AktivnyGrid()
        pcl.Landscape = True
        Try
            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter
            Dim param As KontrolaSaldoHk.Parametre = Vysledok.Param
            Dim user As String = If(AplikaciaData?.AktualnyUzivatel?.LoginMeno, "")
            ' The extra header line appears only when there are findings without an account or
            ' period.
            Dim nalezy As String = If(Vysledok.NalezyBezObdobiaChyby + Vysledok.NalezyBezObdobiaUpozornenia > 0,
                Global.System.Environment.NewLine & $"Nálezy bez účtu alebo obdobia: chyby {Vysledok.NalezyBezObdobiaChyby}, upozornenia {Vysledok.NalezyBezObdobiaUpozornenia}.",
                "")
            hf.Header.Content.Add($"Kontrola saldokonta a HK – {karty.SelectedTabPage.Text}" &
                Global.System.Environment.NewLine & $"Rok {param.Rok.Rok}; obdobia {param.ObdobieOd:00}–{param.ObdobieDo:00}; účty {param.MaskaUctu}; {If(param.PodlaDatumu, "podľa dátumu", "podľa zdroja")}" &
                Global.System.Environment.NewLine & $"Mena {Vysledok.Snimka.DomacaMena}; tolerancia {param.Tolerancia:n2}; {Vysledok.Cas:dd.MM.yyyy HH:mm:ss}; {user}" &
                Global.System.Environment.NewLine & "Aktuálny filtrovaný pohľad. Počiatočné stavy sa odsúhlasujú súhrnne za účet." & nalezy)
            hf.Header.Font = New System.Drawing.Font("Arial", 8)
            pcl.PageHeaderFooter = hf
            pcl.CreateDocument()
            Return pcl
        Catch
            pcl.Dispose()
            Throw
        End Try
    End Function
#End Region

    Private Async Sub btnKontrola_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKontrola.Click
        ' Refuses to start while a run is in progress.
        If Zrusenie IsNot Nothing Then Exit Sub
        If Not MaPristup() Then Info.Vystraha("Úplné odsúhlasenie vyžaduje prístup k pohľadávkam aj záväzkom.") : Exit Sub

        Dim params As New KontrolaSaldoHk.Parametre With {.Rok = AplikaciaData.ROT.AppRok,
            .ObdobieOd = Convert.ToInt32(spinOd.Value), .ObdobieDo = Convert.ToInt32(spinDo.Value),
            .MaskaUctu = txtUcty.Text, .PodlaDatumu = cmbObdobie.SelectedIndex = 1, .Tolerancia = spinTolerancia.Value}
        ' Over reports invalid parameters as an ArgumentException, which is shown and stops the
        ' run.
        Try : params.Over() : Catch ex As ArgumentException : Info.Vystraha(ex.Message) : Exit Sub : End Try

        Zrusenie = New Threading.CancellationTokenSource()
        ' The token is copied to a local because the field is disposed and cleared in Finally
        ' while the worker may still hold it.
        Dim zrusenieBehu As Threading.CancellationToken = Zrusenie.Token
        Vyprazdni()
        panelFiltre.Enabled = False : btnKontrola.Enabled = False : btnZrusit.Enabled = True
        progressNacitanie.Visible = True : progressNacitanie.Properties.Stopped = False
        lblStav.Text = "Načítavam saldo, zdrojové doklady, denník a hlavnú knihu…"

        Try
            Dim app As AplikaciaDataEcosun = CType(AplikaciaData, AplikaciaDataEcosun)
            ' The currency and the open years are read before Task.Run, so the worker does not
            ' touch form or window state.
            Dim aktualnaMena As String = app.Nastavenia.Global.DomacaMena?.KodMeny
            Dim roky As Dictionary(Of String, AplikaciaData) = NacitaneRoky()
            Vysledok = Await Task.Run(Function() As KontrolaSaldoHk.Vysledok
                            Using data As New UnitOfWorkEcoSun(app)
                                Dim snimka = KontrolaSaldoHkData.Nacitaj(data, params,
                                                                         Function(rok) If(roky.ContainsKey(rok), New UnitOfWorkEcoSun(roky(rok)), Nothing),
                                                                         zrusenieBehu, aktualnaMena)
                                ' Stops after loading and before the computation if cancellation
                                ' was requested.
                                zrusenieBehu.ThrowIfCancellationRequested()
                                Return KontrolaSaldoHk.Vypocitaj(snimka, params)
                            End Using
                        End Function, zrusenieBehu)
            ' A cancellation requested after the worker finished still discards the result.
            zrusenieBehu.ThrowIfCancellationRequested()
            ' Rights are checked again after the await because they may have changed during the
            ' run.
            If Not MaPristup() Then Throw New UnauthorizedAccessException("Prístupové práva sa zmenili. Výsledok sa nezobrazí.")
            Vysledok.Protokol &= " Používateľ: " & AplikaciaData.AktualnyUzivatel.LoginMeno
            ZobrazVysledok(Vysledok)
        Catch ex As OperationCanceledException
            ' A cancelled or failed run leaves the form empty, with the reason shown in the status
            ' label.
            Vyprazdni() : lblStav.Text = "Kontrola bola zrušená."
        Catch ex As Exception
            Vyprazdni() : lblStav.Text = "Kontrola sa nedokončila." : Info.Vystraha($"Kontrola saldokonta a HK sa nedokončila: {ex.Message}")
        Finally
            progressNacitanie.Properties.Stopped = True : progressNacitanie.Visible = False
            ' Clearing Zrusenie re-enables parameter-change handling, new runs and closing the
            ' window.
            Zrusenie.Dispose() : Zrusenie = Nothing
            panelFiltre.Enabled = True : btnKontrola.Enabled = True : btnZrusit.Enabled = False
        End Try
    End Sub
End Class
End Namespace
