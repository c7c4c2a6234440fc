' Grid panel for building a payment order: each row is a tSaldoPrikazNaUhrTemp whose Z flag marks
' it for the order and whose Poslat holds the amount to send. Rows are marked through the check
' editor, the Space key or by typing an amount, and each path runs ZistiCiSuUcty so that a row
' lacking a usable account, variable symbol or approval does not stay marked. Marking fills Poslat
' from TrebaPoslat, possibly reduced to the discounted amount, and unmarking sets Poslat to zero.
' After changes SetHodnotaPU recounts the marked rows and their sum and raises OznacilX, often
' posted through BeginInvoke to SkocORiadok so focus moves on once the current event finishes.
' Option Compare Text makes the field-name comparisons done with = and Select Case
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class uPanelGridPrikazNaUhradu
    Inherits uPanelGrid
    ''' <summary>
    ''' Reentrancy guard for repositoryChcekZ_CheckedChanged: resetting the editor value inside the
    ''' handler raises CheckedChanged again, and the guard makes that nested call skip the account
    ''' checks.
    ''' </summary>
    Private menimChcecked As Boolean = False
    ''' <summary>
    ''' Poslat and Z columns, looked up once in InitPoslaneColumns; either stays Nothing if the view
    ''' has no such column.
    ''' </summary>
    Dim lcolumnKusy As GridColumn
    Dim lcolumnZ As GridColumn
    ''' <summary>
    ''' Raised instead of a grid reload, so the hosting form decides how the data is refreshed.
    ''' </summary>
    Public Event StalcilRefres As EventHandler

    Public Sub InitPoslaneColumns()

        If Systemove.IsDesignMode Then Exit Sub
        Me.GridView.OptionsBehavior.Editable = True

        ' Both editable columns start with AllowEdit False; GridView_CustomRowCellEdit switches
        ' editing on when their cells are requested.
        lcolumnZ = Me.GridView.Columns("Z")
        If lcolumnZ IsNot Nothing Then
            ' Editor names follow "RICE_" plus the field name with dots turned into underscores,
            ' so the Z field gives "RICE_Z".
            repositoryChcekZ.Name = "RICE_" & lcolumnZ.FieldName.Replace(".", "_")
            repositoryChcekZ.Appearance.BackColor = Skin.GetFarbaFocusedControl
            Me.GridControl.RepositoryItems.Add(repositoryChcekZ)
            lcolumnZ.ColumnEdit = repositoryChcekZ
            lcolumnZ.OptionsColumn.AllowEdit = False
            lcolumnZ.OptionsColumn.AllowMove = False
            lcolumnZ.OptionsColumn.AllowShowHide = False
        End If

        lcolumnKusy = Me.GridView.Columns("Poslat")
        Const datHodnota As Integer = 2
        ' The same mask drives the displayed format and the edit mask, so typed and shown values
        ' agree.
        Dim dlMaskaCisla As String = SpolFun.NastavFormatCisla(datHodnota)
        If lcolumnKusy IsNot Nothing Then
            lcolumnKusy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            lcolumnKusy.DisplayFormat.FormatString = dlMaskaCisla
            Me.repositoryCalcEditKusy.Name = "RICE_" & lcolumnKusy.FieldName.Replace(".", "_")
            repositoryCalcEditKusy.Appearance.BackColor = Skin.GetFarbaFocusedControl
            Me.repositoryCalcEditKusy.EditMask = dlMaskaCisla
            ' Clearing Buttons leaves the calc editor without its drop-down button, allowing
            ' typing only.
            Me.repositoryCalcEditKusy.Buttons.Clear()
            Me.GridControl.RepositoryItems.Add(Me.repositoryCalcEditKusy)
            lcolumnKusy.ColumnEdit = Me.repositoryCalcEditKusy
            lcolumnKusy.OptionsColumn.AllowEdit = False
            lcolumnKusy.OptionsColumn.AllowMove = False
            lcolumnKusy.OptionsColumn.AllowShowHide = False
            lcolumnKusy.AppearanceHeader.FontStyleDelta = Drawing.FontStyle.Bold
            lcolumnKusy.AppearanceCell.FontStyleDelta = Drawing.FontStyle.Bold
            lcolumnKusy.AppearanceHeader.Options.UseFont = True
            lcolumnKusy.AppearanceCell.Options.UseFont = True
            Me.GridControl.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Base behaviour is not invoked; the grid is reloaded only if a handler of StalcilRefres does
    ''' it.
    ''' </summary>
    Public Overrides Sub RefreshGrid()
        RaiseEvent StalcilRefres(Me, Nothing)
    End Sub

    Private Sub GridView_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        ' Only Poslat and Z become editable and focusable, with incremental search off so typed
        ' keys reach the editor; every other column is read-only and searchable.
        Select Case e.Column.FieldName
            Case "Poslat"
                e.Column.OptionsColumn.AllowIncrementalSearch = False
                e.Column.OptionsColumn.AllowEdit = True
                e.Column.OptionsColumn.AllowFocus = True
                If e.Column.ColumnEdit IsNot Nothing Then
                    e.Column.ColumnEdit.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
                End If
            Case "Z"
                e.Column.OptionsColumn.AllowIncrementalSearch = False
                e.Column.OptionsColumn.AllowEdit = True
                e.Column.OptionsColumn.AllowFocus = True
                If e.Column.ColumnEdit IsNot Nothing Then
                    e.Column.ColumnEdit.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
                End If
            Case Else
                e.Column.OptionsColumn.AllowEdit = False
                e.Column.OptionsColumn.AllowIncrementalSearch = True


        End Select
    End Sub

    Protected Overrides Sub OnColumnSorting(ByVal column As GridColumn)
        ' With SOLLEREN set, the custom secondary sorting is skipped.
        If oAplikaciaData.SpolocneAppData.SOLLEREN Then Exit Sub
        ' Sorting by organisation name adds due date as a secondary key; sorting by due date adds
        ' name and then TrebaPoslat.
        If column.FieldName = "Saldo.Organizacia.Nazov" Then
            SetColumnSorting(column, "Saldo.DatumSplatnosti")
        ElseIf column.FieldName = "Saldo.DatumSplatnosti" Then
            SetColumnSorting(column, "Saldo.Organizacia.Nazov", "TrebaPoslat")
        End If
    End Sub

    ''' <summary>
    ''' Helper bound to the liability-type bar editor; created in PoInit before the base
    ''' initialisation runs.
    ''' </summary>
    Public VyberTypZavazku As VyberTypZavazkuHelper
    Public Overrides Sub PoInit()
        VyberTypZavazku = New VyberTypZavazkuHelper(Me, Me.BarEditItemTypZavazku)

        ' Columns are configured before MyBase.PoInit so the base initialisation sees the editors
        ' already attached.
        If Not Systemove.IsDesignMode Then
            Me.InitPoslaneColumns()
            Me.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        MyBase.PoInit()
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown

        ' Space with neither Ctrl nor Alt toggles the focused row through OZnacZaznam(False),
        ' which also moves focus to the next row.
        If e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.Space
                    OZnacZaznam(False)
            End Select
        ElseIf e.Control = False And e.Alt = False And e.Shift = True Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemSaldo.Enabled Then
                        Me.urobUhraduSaldo(eAkeSaldo.Saldo)
                    End If
            End Select
        ElseIf e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.I
                    Me.SkontrolujIBANNaFS()

            End Select
        End If
    End Sub

    Private Sub urobUhraduSaldo(ByVal CoRobit As eAkeSaldo)
        ' Settles the focused row's saldo, reloads it, then recomputes TrebaPoslat from the
        ' refreshed payment type, prescribed, paid and sent amounts; Poslat is reset to 0 so a
        ' stale amount is not sent.
        If SaldoPrikaz IsNot Nothing AndAlso SaldoPrikaz.Saldo IsNot Nothing Then
            uPanelGridSaldo.UhraduSaldo(CoRobit, Me.oAplikaciaWin, Nothing, Me.ObjectType, SaldoPrikaz.Saldo)
            SaldoPrikaz.Saldo.DeepReload(False)
            Dim lTrebaposlat As Decimal = tSaldoPrikazNaUhrTemp.DajSumaMozne(SaldoPrikaz.Saldo.TypPlatby, SaldoPrikaz.Saldo.Predpis, SaldoPrikaz.Saldo.Uhrada, SaldoPrikaz.Saldo.Poslane)
            SaldoPrikaz.TrebaPoslat = lTrebaposlat
            SaldoPrikaz.Poslat = 0
            Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            Me.BeginInvoke(New SkocORiadokInvokeDelegate(AddressOf SkocORiadok))
        End If
    End Sub

    Public Sub OZnacZaznam(ByVal zChceku As Boolean)
        If SaldoPrikaz Is Nothing Then Exit Sub
        ' Called with False, so a non-numeric variable symbol is not questioned here; any other
        ' failed check leaves Z unchanged.
        If ZistiCiSuUcty(False) Then
            If SaldoPrikaz.Z Then
                SaldoPrikaz.Z = False
            Else
                SaldoPrikaz.Z = True
            End If
            If SaldoPrikaz.Z Then
                ' An amount the user already typed is kept; only an empty amount is filled with
                ' the full TrebaPoslat.
                If SaldoPrikaz.Poslat = 0 Then
                    SaldoPrikaz.Poslat = SaldoPrikaz.TrebaPoslat
                    Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)

                End If
            Else
                SaldoPrikaz.Poslat = 0
                Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            End If
            ' With zChceku True the caller stays on the row and totals are not recomputed here.
            If zChceku = False Then
                Me.BeginInvoke(New SkocORiadokInvokeDelegate(AddressOf SkocORiadok))
            End If


        End If
    End Sub

    '--------------------------------XXX---------------------------------'

    Public Event OznacilX()

    ''' <summary>
    ''' Editors shared by the whole grid; their Validating and CheckedChanged handlers act on
    ''' whichever row is focused.
    ''' </summary>
    Public WithEvents repositoryCalcEditKusy As New bRepositoryItemCalcEdit
    Public WithEvents repositoryChcekZ As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Reentrancy guard for repositoryCalcEditKusy_Validating, since writing edt.EditValue inside
    ''' the handler can validate again.
    ''' </summary>
    Dim menimHod As Boolean = False
    Private Sub SkocORiadok()
        ' Runs via BeginInvoke after the triggering key or validation event has finished, then
        ' moves focus one row down and refreshes the totals.
        Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
        Me.GridView.MoveNext()
        Me.SetHodnotaPU()
    End Sub
    Private Sub repositoryCalcEditKusy_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles repositoryCalcEditKusy.Validating
        If Not menimHod Then
            menimHod = True
            Dim edt As CustomEdit = sender
            ' Overpayment asks for confirmation; with TrebaPoslat 100 and 120 entered, answering
            ' No sets the value back to 100.
            If Me.SaldoPrikaz.TrebaPoslat < CDec(edt.EditValue) Then
                If Not Info.YN("Doklad bude preuhradený?") Then
                    edt.EditValue = Me.SaldoPrikaz.TrebaPoslat
                End If
            End If
            ' Typing into an unmarked row marks it; a zero typed into a marked row unmarks it.
            If Me.SaldoPrikaz.Z = False Then
                Me.SaldoPrikaz.Z = True
            Else
                If CDec(edt.EditValue) = 0 Then
                    Me.SaldoPrikaz.Z = False
                End If
            End If
            ' A failed account check wins over the above: the row is unmarked and both the entity
            ' and the editor are set to 0.
            If Me.ZistiCiSuUcty(False) = False Then
                Me.SaldoPrikaz.Z = False
                Me.SaldoPrikaz.Poslat = 0
                edt.EditValue = 0
            End If
            Me.BeginInvoke(New SkocORiadokInvokeDelegate(AddressOf SkocORiadok))
            menimHod = False
        End If
    End Sub

    '--------------------------------XXX---------------------------------'

    Public ReadOnly Property SaldoPrikaz() As tSaldoPrikazNaUhrTemp
        Get
            ' The focused object is returned as a tSaldoPrikazNaUhrTemp; Nothing when no row has
            ' focus, which callers test before use.
            If Me.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return Me.FocusedObject
            End If
        End Get
    End Property

    Private Sub BarButtonItemSaldo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        Me.urobUhraduSaldo(eAkeSaldo.Saldo)
    End Sub

    '--------------------------------XXX---------------------------------'

    Public HodnotaPU As Decimal
    ''' <summary>
    ''' Totals of the marked rows, maintained by SetHodnotaPU; PocPU holds the count and HodnotaPU
    ''' the sum of Poslat.
    ''' </summary>
    Public PocPU As Decimal
    Private Sub SetHodnotaPU()
        ' DataSource must be an XPCollectionSun(Of tSaldoPrikazNaUhrTemp) or the cast fails; two
        ' marked rows with 100 and 50.5 give PocPU 2 and HodnotaPU 150.5.
        Me.PocPU = CType(Me.DataSource, XPCollectionSun(Of tSaldoPrikazNaUhrTemp)).Where(Function(x) x.Z).Count
        HodnotaPU = CType(Me.DataSource, XPCollectionSun(Of tSaldoPrikazNaUhrTemp)).Where(Function(x) x.Z).Sum(Function(x) x.Poslat)
        RaiseEvent OznacilX()
    End Sub

    '--------------------------------XXX---------------------------------'

    Public WithEvents lPocitaciObjekt As PocitaciObjekt
    ''' <summary>
    ''' Any change reported by the bound PocitaciObjekt recomputes the totals.
    ''' </summary>
    Private Sub lPocitaciObjekt_ZmenaHodnoty() Handles lPocitaciObjekt.ZmenaHodnoty
        Me.SetHodnotaPU()
    End Sub

    '--------------------------------XXX---------------------------------'

    Private Function ZistiCiSuUcty(ByVal pZaradit As Boolean) As Boolean
        ' Requires a focused row with a non-null Saldo; checks run in order and the first failure
        ' shows a warning and returns False. An approval state of Nothing passes, only a set state
        ' other than Schválené fails.
        If Me.SaldoPrikaz.Saldo.BankovyUcet Is Nothing Then
            Info.Vystraha("Nie je vyplnený bankový účet!")
            Return False
        Else
            If String.IsNullOrEmpty(Me.SaldoPrikaz.Saldo.BankovyUcet.IBAN) Then
                Info.Vystraha("Nie je vyplnený IBAN!")
                Return False
            Else
                If Not Me.SaldoPrikaz.Saldo.BankovyUcet Is Nothing Then
                    If Me.SaldoPrikaz.Saldo.BankovyUcet.Neplatny Then
                        Info.Vystraha("Účet je označený ako neplatný!")
                        Return False
                    End If
                End If

                If String.IsNullOrEmpty(Me.SaldoPrikaz.Saldo.VarSymbol) Then
                    Info.Vystraha("Nie je vyplnený variabilný symbol!")
                    Return False
                Else
                    Dim jeCisliceVarSymbol As Boolean = Me.SaldoPrikaz.Saldo.VarSymbol.All(AddressOf Char.IsDigit)
                    ' The digit-only question is asked only when pZaradit is True; "12A4" then
                    ' prompts, while with False it passes silently.
                    If jeCisliceVarSymbol = False And pZaradit = True Then
                        If Info.YN("Pozor! Vo variabilnom symbole môžu byť len číselné znaky. Iné znaky ako číselné banka neakceptuje.", "Zaradiť do príkazu na úhradu aj napriek tomu?") = False Then
                            Return False
                        End If
                    End If
                    If Me.SaldoPrikaz.Saldo.NedavatDoPrikazu Then
                        Info.Vystraha("Označené ako ""Nedávať do príkazu""!")
                        Return False
                    Else
                        If Me.SaldoPrikaz.Saldo?.Doklad?.StavSchvalenia IsNot Nothing AndAlso Me.SaldoPrikaz.Saldo?.Doklad?.StavSchvalenia <> EcoSun.Data.eWfsStavZaznamu.Schválené Then
                            Info.Vystraha("Doklad nie je schválený!")
                            Return False
                        End If
                    End If


                End If
            End If
        End If
        Return True
    End Function

    Private Sub repositoryChcekZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles repositoryChcekZ.CheckedChanged
        If Me.SaldoPrikaz Is Nothing Then Exit Sub
        ' LocalZnovu is the new checked state, so the digit question is asked only when a row is
        ' being checked.
        Dim LocalZnovu As Boolean = sender.EditValue
        ' The guard skips validation only; the amount logic below still runs in the nested call.
        If Me.menimChcecked = False Then
            Me.menimChcecked = True
            If ZistiCiSuUcty(LocalZnovu) = False Then
                Me.SaldoPrikaz.Z = False
                sender.EditValue = False
            Else
                Me.SaldoPrikaz.Z = LocalZnovu
            End If
            Me.menimChcecked = False
        Else
            Me.menimChcecked = False
        End If
        If Me.SaldoPrikaz.Z Then
            If Me.SaldoPrikaz.Poslat = 0 Then
                Me.SaldoPrikaz.Poslat = Me.SaldoPrikaz.TrebaPoslat
                ' With a discount, Poslat becomes TrebaUhraditPoSkonte if today is still inside
                ' the discount window; other document types under OdDatumuPrijatia keep the full
                ' amount.
                If Me.SaldoPrikaz.Saldo.PredpisSkonto > 0 Then
                    Select Case SaldoPrikaz.Saldo.SkontoDatum
                        Case eSkontoDatum.OdDatumuPrijatia
                            If TypeOf Me.SaldoPrikaz.Saldo.Doklad Is tDokladPE Then
                                ' Window counts from the receipt date DatumP for tDokladPE and
                                ' from DatumV for tDokladOVPFD; receipt on day 10 with SkontoDni
                                ' 14 keeps the discount through day 24.
                                If Now.Date <= CType(CType(Me.SaldoPrikaz.Saldo.Doklad, tDokladPE).DatumP, Date).AddDays(Me.SaldoPrikaz.Saldo.SkontoDni).Date Then
                                    SaldoPrikaz.Poslat = SaldoPrikaz.TrebaUhraditPoSkonte
                                End If
                            ElseIf TypeOf Me.SaldoPrikaz.Saldo.Doklad Is tDokladOVPFD Then
                                If Now.Date <= CType(CType(Me.SaldoPrikaz.Saldo.Doklad, tDokladOVPFD).DatumV, Date).AddDays(Me.SaldoPrikaz.Saldo.SkontoDni).Date Then
                                    SaldoPrikaz.Poslat = SaldoPrikaz.TrebaUhraditPoSkonte
                                End If
                            End If

                        Case eSkontoDatum.OdDatumuVystavenia
                            If Now.Date <= CType(Me.SaldoPrikaz.Saldo.Doklad.DatumV, Date).AddDays(Me.SaldoPrikaz.Saldo.SkontoDni).Date Then
                                SaldoPrikaz.Poslat = SaldoPrikaz.TrebaUhraditPoSkonte
                            End If
                        Case eSkontoDatum.PredDatumomSplatnosti

                            ' Discount holds while today plus SkontoDni does not pass the due
                            ' date: due day 20 with 5 days applies on day 15 but not on day 16.
                            If Now.AddDays(Me.SaldoPrikaz.Saldo.SkontoDni).Date <= CType(Me.SaldoPrikaz.Saldo.DatumSplatnosti, Date).Date Then
                                SaldoPrikaz.Poslat = SaldoPrikaz.TrebaUhraditPoSkonte
                            End If
                    End Select
                End If
                Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            End If
        Else
            Me.SaldoPrikaz.Poslat = 0
            Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
        End If
        Me.SetHodnotaPU()
    End Sub

    Private Sub repositoryChcekZ_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles repositoryChcekZ.Validating
        If Me.SaldoPrikaz Is Nothing Then Exit Sub
        ' On leaving the check editor a checked row is checked again without the digit question,
        ' and it is unmarked on failure.
        If sender.EditValue = True Then
            If ZistiCiSuUcty(False) = False Then
                Me.SaldoPrikaz.Z = False
            End If
        End If
        Me.SetHodnotaPU()
    End Sub

    Public Overrides Sub SetRowStyle()
        ' The highlight condition is added before the base styling runs.
        ZvyraznitNeplatneTypy()
        MyBase.SetRowStyle()
    End Sub
    Public Sub ZvyraznitNeplatneTypy()
        ' Highlights whole rows whose Saldo.Poslane is at least 0.01 in either sign, so -5 is
        ' coloured and 0.004 is not.
        Dim llExpresion As String = String.Format("Abs(Saldo.Poslane)>=0.01")
        ' SetRowStyle can run repeatedly; this check keeps the condition from being added more
        ' than once.
        If UzJeConditionExpresion(llExpresion) Then
            Exit Sub
        End If

        Dim lCond As New DevExpress.XtraGrid.StyleFormatCondition
        lCond.Expression = llExpresion
        lCond.ApplyToRow = True
        lCond.Appearance.BackColor = Color.FromArgb(209, 255, 255)
        lCond.Appearance.Options.UseBackColor = True
        lCond.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

        Me.GridView.FormatConditions.Add(lCond)

    End Sub

    Private Sub BarButtonItemKontrolaIBANNaFS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaIBANNaFS.ItemClick
        Me.SkontrolujIBANNaFS()
    End Sub
    Private Sub SkontrolujIBANNaFS()
        Dim lViewCaption As String = "Výsledok stavu kontroly IBAN"
        ' Only marked rows are checked; with none marked the result window opens empty.
        Dim lDataSource As List(Of tSaldoPrikazNaUhrTemp) = CType(Me.DataSource, XPCollectionSun(Of tSaldoPrikazNaUhrTemp)).Where(Function(x) x.Z).ToList()
        If lDataSource IsNot Nothing Then
            Info.ListInicializacia(lViewCaption, "Zoznam skontrolovaných IBANov:", True)
            Info.OknoList.StartPosition = FormStartPosition.CenterScreen
            Info.OknoList.ShowInTaskbar = True
            ' Lets the freshly initialised list window paint before the loop starts.
            Application.DoEvents()

            Dim index As Integer = 0

            For Each riadok As tSaldoPrikazNaUhrTemp In lDataSource
                index += 1
                Dim message As String = SpolFunES.KontrolaIbanNaFSBase(riadok.Saldo.Organizacia?.ICDPH, riadok.Saldo.BankovyUcet?.IBAN)
                Info.ListProgress(index, 0, lDataSource.Count())
                ' Each result starting with "OK" is listed as information, any other as critical.
                If message.StartsWith("OK") Then
                    Info.ListRiadokPridat(ErrorType.Information, message, String.Empty)
                Else
                    Info.ListRiadokPridat(ErrorType.Critical, message, String.Empty)
                End If
            Next
            Me.RefreshGrid()
            Info.ListShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate used with BeginInvoke to defer SkocORiadok.
    ''' </summary>
    Public Delegate Sub SkocORiadokInvokeDelegate()
End Class
