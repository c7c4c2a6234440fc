' Keeps the grid panel's toolbar, status bar and menus in step with its data, and reloads or
' refocuses the grid's data source. ObnovStatusBar recomputes the record count caption, the filter
' tooltips and the enabled or visible state of the edit buttons from the current rows and the
' panel flags. GetRowPosition and SetRowPosition work as a pair: the first reloads if asked and
' finds the data source index of an object, and the second turns that index into a focused,
' selected row. SaveGridRowPosition keeps the focused object in AktualnyRiadok so that
' LoadGridRowPosition can refocus it later through the same pair. ZobrazPopupMenu builds the row
' and column context menus, tagging each added item with a StruMenuPom whose CoRobitTyp code is
' handled by RevidujStlpceGV.
Imports TeltaVia
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports DevExpress.XtraBars

Partial Public Class uPanelGrid
    Inherits bPanelData

    ''' <summary>
    ''' Rebuilds the status bar and button states from scratch. The button rules are applied in a
    ''' fixed order so that later ones win: row count first, then ZakazEdit, VypniEdit, preview
    ''' mode, and finally the individual Disabled flags.
    ''' </summary>
    Public Overridable Sub ObnovStatusBar()
        Dim lPocet As Integer
        Dim lSelected As Integer
        Dim lText As String

        ' When RobLogikuprechadzamGrid is False the whole refresh is skipped and the bar keeps its
        ' previous state.
        If RobLogikuprechadzamGrid = False Then Return

        ' Preview mode is detected only for a child panel on a _frmEditDetail opened in
        ' Prezeranie. jePrezeraciMod is only ever set to True here, never cleared.
        If Rezim = ePanelRezim.ChildEdit Then
            Dim pForm As bXtraForm
            pForm = DirectCast(Me.ParentForm, bXtraForm)
            If TypeOf pForm Is _frmEditDetail Then
                Dim Pom As _frmEditDetail = DirectCast(pForm, _frmEditDetail)
                If Pom.EditMod = EditMod.Prezeranie Then jePrezeraciMod = True
            End If
        End If

        If GridView IsNot Nothing Then

            lPocet = GridView.DataRowCount
            lText = SpolFun.ZaznamySlovom(lPocet)

            lSelected = GridView.SelectedRowsCount

            ' A single selected row is treated as no selection unless check-box selection is on,
            ' because a plain grid always selects the focused row. For example, 1234 rows with 3
            ' selected gives "1,234 <word>  (3 <form>)", where the group separator follows the
            ' current culture and the word forms come from Sklonovanie.
            If lSelected = 0 Or (lSelected = 1 And Me.CheckBoxRowSelect = False) Then
                Me.BarStaticPocetZaznamov.Caption = String.Format("{0:#,##0} {1}", GridView.DataRowCount, lText)
            Else
                Me.BarStaticPocetZaznamov.Caption = String.Format("{0:#,##0} {1}  ({2} {3})", lPocet, lText, lSelected, Base.Retazce.Sklonovanie(lSelected, My.Resources.Resources.označených, My.Resources.Resources.označený, My.Resources.Resources.označené))
            End If

        End If

        If DirectCast(Me.GridView, DevExpress.XtraGrid.Views.Grid.GridView)?.DataSource IsNot Nothing Then
            Dim FixFilter As String = ""
            ' FixFilter starts empty, and the fix-filter button is shown only when this call
            ' leaves it non-empty.
            If Me.GridControl.DataSource IsNot Nothing Then Me.ToolTipTitleItemCriteria.Text = DajCriteriaATypZobrazeniaGW(Me.GridControl.DataSource, FixFilter)
            If Not String.IsNullOrEmpty(FixFilter) Then
                Me.BarButtonFixFilter1.Visibility = BarItemVisibility.Always
                Me.ToolTipTitleItemFixCriteria.Text = FixFilter
                Me.SuperToolTipFixCriteria.Items.Add(ToolTipTitleItemFixCriteria)
                Me.BarButtonFixFilter1.SuperTip = Me.SuperToolTipFixCriteria
            Else
                Me.BarButtonFixFilter1.Visibility = BarItemVisibility.Never
            End If

            ' An empty criteria text is replaced by the Prázdne resource so that the tooltip is
            ' never blank.
            If String.IsNullOrEmpty(Me.ToolTipTitleItemCriteria.Text) Then Me.ToolTipTitleItemCriteria.Text = My.Resources.Prázdne
            Me.SuperToolTipCriteria.Items.Add(Me.ToolTipTitleItemCriteria)
            Me.BarStaticPocetZaznamov.SuperTip = Me.SuperToolTipCriteria
        End If

        Me.BarButtonItemNovy.Enabled = True

        ' With no rows there is nothing to edit, view or delete, so those three buttons are
        ' disabled while Novy stays enabled.
        If DirectCast(Me.GridView, DevExpress.XtraGrid.Views.Grid.GridView)?.DataRowCount = 0 Then
            Me.BarButtonItemOprava.Enabled = False
            Me.BarButtonItemVymaz.Enabled = False
            Me.BarButtonItemPrezeranie.Enabled = False
        Else
            Me.BarButtonItemOprava.Enabled = True
            Me.BarButtonItemPrezeranie.Enabled = True
            Me.BarButtonItemVymaz.Enabled = True
        End If

        ' ZakazEdit disables the edit buttons but leaves them visible, whereas VypniEdit below
        ' hides them completely.
        If Me.ZakazEdit Then
            PovolitEditTlacitka(False)
        End If

        If Me.VypniEdit Then
            Me.BarButtonItemOprava.Visibility = BarItemVisibility.Never
            Me.BarButtonItemNovy.Visibility = BarItemVisibility.Never
            Me.BarButtonItemVymaz.Visibility = BarItemVisibility.Never
            Me.BarButtonItemPrezeranie.Visibility = BarItemVisibility.Never
            Me.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        End If

        ' Preview mode forces the preview button back on, even after VypniEdit has hidden it.
        If jePrezeraciMod Then
            Me.BarButtonItemPrezeranie.Visibility = BarItemVisibility.Always
            Me.BarButtonItemPrezeranie.Enabled = True
        End If

        ' These flags run last, so they override every earlier rule; preview mode also blocks
        ' delete and new.
        If Me.VymazDisabled Or jePrezeraciMod Then Me.BarButtonItemVymaz.Enabled = False
        If Me.OpravaDisabled Then Me.BarButtonItemOprava.Enabled = False
        If Me.NovyDisabled Or jePrezeraciMod Then Me.BarButtonItemNovy.Enabled = False

    End Sub

    ''' <summary>
    ''' With Zapni True the auto-filter row is forced on; with the default False it toggles.
    ''' Whenever the row ends up visible, focus moves into it for typing.
    ''' </summary>
    Public Sub NastavFilterRiadok(Optional ByVal Zapni As Boolean = False)
        If Zapni Then
            Me.GridView.OptionsView.ShowAutoFilterRow = True
        Else
            Me.GridView.OptionsView.ShowAutoFilterRow = Not (Me.GridView.OptionsView.ShowAutoFilterRow)
        End If

        If Me.GridView.OptionsView.ShowAutoFilterRow Then
            'POZOR! Ak je ToolStripButtonFilter kliknuty programovo (.PerformClick), kvoli nastaveniu filtra do tabulky
            'tak to uz je buttonom zmeneny Checked na Checked = True a signal Click uz dalej nepokracuje
            'nulovanim Tagu sa udrzi rovna funkcionalita
            If Me.BarCheckItemFilter?.Tag = "init" Then
                Me.BarCheckItemFilter.Tag = Nothing
            Else
                ' The focused object is remembered before focus moves to the filter row, so the
                ' previous record can be restored after filtering.
                FocusedObjectBeforeFind = Me.FocusedObject
                ' Focusing AutoFilterRowHandle and calling ShowEditor puts the cursor straight
                ' into the filter cell.
                Me.GridView.FocusedRowHandle = GridControl.AutoFilterRowHandle
                Me.GridView.ShowEditor()
            End If
        End If

    End Sub

    ''' <summary>
    ''' If the find panel is already open, it is only shown again. Otherwise it is first set to
    ''' search every column, filter while typing, and clear its text when closed.
    ''' </summary>
    Public Sub NastavFindPanel()
        If Me.GridView.IsFindPanelVisible Then
            GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.FindFilterColumns = "*"
            Me.GridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
            Me.GridView.OptionsFind.ClearFindOnClose = True
            GridView.ShowFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Stores the quantity, sale-price and purchase-price format strings in the panel's fields;
    ''' nothing here applies them to columns.
    ''' </summary>
    Public Overridable Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)
        _formatMnozstva = lFormatMnozstva
        _formatPredajCeny = lFormatPredajCeny
        _formatNakupCeny = lFormatNakupCeny
    End Sub

    ''' <summary>
    ''' Reloads the grid data according to the kind of source bound to it, and does nothing when no
    ''' source is bound.
    ''' </summary>
    Private Sub DataSourceRefresh()
        If Me.GridView.DataSource Is Nothing Then Return
        If TypeOf (Me.GridView.DataSource) Is DevExpress.Xpo.Helpers.XpoServerModeCore Then
            CType(Me.GridView.DataSource, DevExpress.Xpo.Helpers.XpoServerModeCore).Refresh()
        ElseIf Me.GridView.DataSource.GetType() Is GetType(DevExpress.Data.Helpers.AsyncListWrapper) Then
            ' Setting DataSource to Nothing before assigning LinqIFSource forces the grid to
            ' rebind rather than treat the same source as unchanged.
            Me.GridControl.DataSource = Nothing
            Me.GridControl.DataSource = Me.LinqIFSource
        ElseIf Me.GridView.DataSource.GetType() Is GetType(LinqInstantFeedbackSourceSun) Then
            Me.GridControl.DataSource = Nothing
            Me.GridControl.DataSource = Me.LinqIFSource
        ElseIf TypeOf (Me.GridView.DataSource) Is XPCollectionSun Then
            CType(Me.GridView.DataSource, XPCollectionSun).Reload()
        End If

        ' InitTreeView runs after every reload with a bound source, so an override can rebuild a
        ' tree from the fresh data.
        InitTreeView()

    End Sub

    ''' <summary>
    ''' Empty hook that a derived panel can override; DataSourceRefresh calls it after reloading.
    ''' </summary>
    Public Overridable Sub InitTreeView()

    End Sub

    ''' <summary>
    ''' Empty hooks for derived panels to apply their own criteria to an XPO collection or server
    ''' collection source.
    ''' </summary>
    Public Overridable Sub NastavKriteriaPreDataSource(lSource As XPBaseCollection)

    End Sub

    Public Overridable Sub NastavKriteriaPreDataSource(lSource As XPServerCollectionSource)

    End Sub

    ''' <summary>
    ''' Returns the data source index of newSourceObject, or 0 when it cannot be found, when the
    ''' grid is over the position limit, or when the source is LINQ-based.
    ''' </summary>
    Public Function GetRowPosition(ByVal newSourceObject As XPCustomObject, ByVal lReload As Boolean) As Integer
        If Not IsNothing(ParentPanel) Then
            ' When the parent panel forbids delete, its delete button is disabled here as a side
            ' effect.
            If ParentPanel.VymazDisabled Then Me.ParentPanel.BarButtonItemVymaz.Enabled = False
        End If

        Dim lIndex As Integer = 0
        If Not oAplikaciaData Is Nothing Then
            ' A limit of 0 means no limit. For example, with a limit of 500 and 800 rows, 0 is
            ' returned at once and the source is not reloaded.
            If oAplikaciaData.NastaveniaFw.Global.LimitPreUchovaniePozicie <> 0 Then
                If Me.GridView.DataRowCount > oAplikaciaData.NastaveniaFw.Global.LimitPreUchovaniePozicie Then
                    Return lIndex
                End If
            End If
        End If

        ' The reload happens before the lookup so that the index reflects the fresh data.
        If lReload Then DataSourceRefresh()

        If Not newSourceObject Is Nothing Then
            Dim ListServer As IListServer = TryCast(Me.GridView.DataSource, IListServer)
            If Not ListServer Is Nothing Then
                Try
                    ' Server-mode sources are searched by key through the late-bound Oid; any
                    ' failure is swallowed and the index stays 0.
                    lIndex = ListServer.GetRowIndexByKey(CObj(newSourceObject).Oid)
                Catch ex As Exception

                End Try
            Else
                ' LINQ sources give no index lookup here, so the first row is used.
                If Me.IsLinqDatasource Then
                    lIndex = 0
                Else
                    If TypeOf (Me.GridView.DataSource) Is XPBaseCollection Then
                        lIndex = CType(Me.GridView.DataSource, XPBaseCollection).BaseIndexOf(newSourceObject)
                    End If
                End If
            End If
            ListServer = Nothing
        End If

        Return lIndex
    End Function

    ''' <summary>
    ''' This overload always treats newPosition as a data source index and converts it to a row
    ''' handle.
    ''' </summary>
    Public Sub SetRowPosition(ByVal newPosition As Integer)
        SetRowPosition(newPosition, True)
    End Sub

    ''' <summary>
    ''' With UseGetRowHandle False, newPosition is used directly as a row handle. The selection is
    ''' cleared first so that only the new row ends up selected, and it is not selected at all when
    ''' NerobSelectedRow is set.
    ''' </summary>
    Public Sub SetRowPosition(ByVal newPosition As Integer, ByVal UseGetRowHandle As Boolean)
        Dim newrowHandle As Integer = newPosition
        If UseGetRowHandle Then
            newrowHandle = Me.GridView.GetRowHandle(newPosition)
        End If

        Me.GridView.ClearSelection()
        Me.GridView.FocusedRowHandle = newrowHandle

        If Not Me.NerobSelectedRow Then Me.GridView.SelectRow(newrowHandle)
        newrowHandle = Nothing
        ' AfterSetRowPosition is raised after focus and selection are final, so handlers see the
        ' new row.
        RaiseEvent AfterSetRowPosition(Me)
    End Sub

    ''' <summary>
    ''' Remembers the focused row's object in AktualnyRiadok. LINQ sources go through
    ''' Data.GetFocusedDataObject and are cast to XPObjectObneDor, while other sources use GetRow on
    ''' the focused handle.
    ''' </summary>
    Private Sub SaveGridRowPosition(ByVal sender As Object)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If Me.IsLinqDatasource Then
            AktualnyRiadok = CType(Me.Data.GetFocusedDataObject(Me.GridView), XPObjectObneDor)
        Else
            AktualnyRiadok = view.GetRow(view.FocusedRowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Refocuses the object saved by SaveGridRowPosition, without reloading, by passing it through
    ''' GetRowPosition and then SetRowPosition.
    ''' </summary>
    Private Sub LoadGridRowPosition(ByVal sender As Object)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim newPosition As Integer
        newPosition = GetRowPosition(DirectCast(AktualnyRiadok, XPCustomObject), False)
        SetRowPosition(newPosition)
    End Sub

    ''' <summary>
    ''' Handles the grid's popup request. Row and empty-area clicks get BPopupMenuGrid, and column
    ''' header menus are trimmed and extended with the panel's own items.
    ''' </summary>
    Public Sub ZobrazPopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim info As GridHitInfo = view.CalcHitInfo(e.Point)

        ' When ZobrazPopupOknom returns True, it has handled the click and nothing else is shown.
        If Me.ZobrazPopupOknom(view, info) = True Then Return

        If Not Me.ZablokujRightClickMenuNaRiadkoch Then
            ' The right-clicked row is focused before the menu opens so that the menu's commands
            ' act on that row.
            If info.InRow = True Or (info.HitTest = GridHitTest.EmptyRow) Then
                view.FocusedRowHandle = info.RowHandle
                BPopupMenuGrid.ShowPopup(Me.GridControl.PointToScreen(e.Point))
            End If
        End If

        If Not Me.ZablokujRightClickMenuNaHlavicke Then
            ' The system and raw-data items are shown only in developer mode. Their visibility is
            ' reset on every popup, so switching the mode takes effect at the next click.
            If ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
                Me.BarSubItemSystem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.BarButtonItemRawZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.BarButtonItemRawTable.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                Me.BarSubItemSystem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.BarButtonItemRawZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.BarButtonItemRawTable.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If e.MenuType = GridMenuType.Column Then

                Dim gvColumnMenuItemStlpce As DXSubMenuItem = Nothing

                Dim gvColumnMenuItem As DXMenuItem
                Dim hClick2 As EventHandler = New EventHandler(AddressOf RevidujStlpceGV)
                Dim sMenuPom As StruMenuPom

                Dim oGridViewColumnMenu As DevExpress.XtraGrid.Menu.GridViewColumnMenu = CType(e.Menu, DevExpress.XtraGrid.Menu.GridViewColumnMenu)


                ' Outside service mode, built-in column menu items are removed. OdstranPolozkuMenu
                ' matches each one by the GridStringId stored in its Tag.
                If Not ObneDor.Fw.Base.Systemove.ServisnyMod Then
                    OdstranPolozkuMenu(e, CType(36, GridStringId))
                    OdstranPolozkuMenu(e, CType(41, GridStringId))
                    OdstranPolozkuMenu(e, CType(45, GridStringId))
                    OdstranPolozkuMenu(e, CType(33, GridStringId))
                    OdstranPolozkuMenu(e, CType(34, GridStringId))
                    OdstranPolozkuMenu(e, CType(95, GridStringId))
                    OdstranPolozkuMenu(e, CType(98, GridStringId))
                    OdstranPolozkuMenu(e, CType(99, GridStringId))
                    OdstranPolozkuMenu(e, CType(97, GridStringId))
                    OdstranPolozkuMenu(e, CType(96, GridStringId))
                    OdstranPolozkuMenu(e, CType(94, GridStringId))
                    OdstranPolozkuMenu(e, CType(37, GridStringId))
                End If

                'Vsimnit si e.MenuType - v pripade GridControl je typ Custom

                If Not (oGridViewColumnMenu.Column Is Nothing) Then

                    ' Both items below are inserted at index 0, so the column properties item ends
                    ' up above the summary toggle. The summary label reads Zapnúť while the column
                    ' has no summary and Vypnúť otherwise.
                    If oGridViewColumnMenu.Column.ColumnType <> GetType(String) Or oGridViewColumnMenu.Column.ColumnType = GetType(Boolean) Then
                        gvColumnMenuItem = New DXMenuItem(IIf(oGridViewColumnMenu.Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None, My.Resources.Zapnúť, My.Resources.Vypnúť).ToString & My.Resources._sumár, hClick2, My.Resources.summary_16x16)
                        sMenuPom = New StruMenuPom
                        sMenuPom.Stlpec = oGridViewColumnMenu.Column
                        ' Every added item shares the RevidujStlpceGV handler. CoRobitTyp in its
                        ' StruMenuPom tells the handler which action to run, and Stlpec carries
                        ' the column where the action needs one.
                        sMenuPom.CoRobitTyp = 77
                        gvColumnMenuItem.Tag = sMenuPom
                        CType(oGridViewColumnMenu, DXSubMenuItem).Items.Insert(0, gvColumnMenuItem)
                    End If

                    gvColumnMenuItem = New DXMenuItem(My.Resources.Vlastnosti_stĺpca, hClick2, My.Resources.dbTableFieldEdit)
                    sMenuPom = New StruMenuPom
                    sMenuPom.Stlpec = oGridViewColumnMenu.Column
                    sMenuPom.CoRobitTyp = 200
                    gvColumnMenuItem.Tag = sMenuPom
                    CType(oGridViewColumnMenu, DXSubMenuItem).Items.Insert(0, gvColumnMenuItem)
                End If

                ' These two items are appended at the end, and BeginGroup draws a separator above
                ' the first of them.
                gvColumnMenuItem = New DXMenuItem(My.Resources.Nastavenie_tabuľky_Shift_F2, hClick2, My.Resources.dbTableFieldReset)
                sMenuPom = New StruMenuPom
                sMenuPom.CoRobitTyp = 6
                gvColumnMenuItem.Tag = sMenuPom
                gvColumnMenuItem.BeginGroup = True
                CType(oGridViewColumnMenu, DXSubMenuItem).Items.Add(gvColumnMenuItem)

                gvColumnMenuItem = New DXMenuItem(My.Resources.Obnoviť_rozloženie_stĺpcov, hClick2, My.Resources.dbTableFieldChooser)
                sMenuPom = New StruMenuPom
                sMenuPom.CoRobitTyp = 51
                gvColumnMenuItem.Tag = sMenuPom
                CType(oGridViewColumnMenu, DXSubMenuItem).Items.Add(gvColumnMenuItem)

                If ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
                    gvColumnMenuItemStlpce = New DXSubMenuItem(My.Resources.Správa_stĺpcov)
                    CType(oGridViewColumnMenu, DXSubMenuItem).Items.Add(gvColumnMenuItemStlpce)

                    ' In developer mode, holding Ctrl or Alt while opening a column menu removes
                    ' the column immediately, with the flag False or True respectively. The early
                    ' return also skips DoplnDoPopupMenuStlpca and the formatting check at the
                    ' end.
                    If System.Windows.Forms.Control.ModifierKeys.HasFlag(Keys.Control) Then
                        If Not oGridViewColumnMenu.Column Is Nothing Then
                            VymazStlpce(Me.GridView, oGridViewColumnMenu.Column, False)
                            Return
                        End If
                    End If

                    If System.Windows.Forms.Control.ModifierKeys.HasFlag(Keys.Alt) Then
                        If Not oGridViewColumnMenu.Column Is Nothing Then
                            VymazStlpce(Me.GridView, oGridViewColumnMenu.Column, True)
                            Return
                        End If
                    End If

                    gvColumnMenuItem = New DXMenuItem(My.Resources.Nastavenie_tabuľky_Shift_F2, hClick2, My.Resources.dbTableFieldReset)
                    sMenuPom = New StruMenuPom
                    sMenuPom.CoRobitTyp = 6
                    gvColumnMenuItem.Tag = sMenuPom
                    gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                    gvColumnMenuItem = New DXMenuItem(My.Resources.Obnoviť_rozloženie_stĺpcov, hClick2, My.Resources.dbTableFieldChooser)
                    sMenuPom = New StruMenuPom
                    sMenuPom.CoRobitTyp = 5
                    gvColumnMenuItem.Tag = sMenuPom
                    Dim iPom As Integer = gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                    If ObneDor.Fw.Base.Systemove.IsDebugMode Then
                        gvColumnMenuItem = New DXMenuItem(My.Resources.Info_o_DC_rozloženie_stĺpcov_C, hClick2, My.Resources.dbTableFieldChooser)
                        sMenuPom = New StruMenuPom
                        sMenuPom.CoRobitTyp = 55
                        gvColumnMenuItem.Tag = sMenuPom
                        gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)
                    End If

                    ' BeginGroup is set on the item at iPom of the column menu, where iPom is the
                    ' index returned when the item was added to the Správa stĺpcov submenu.
                    CType(CType(e.Menu, GridViewColumnMenu), DXSubMenuItem).Items(iPom).BeginGroup = True
                    If Not oGridViewColumnMenu.Column Is Nothing Then

                        gvColumnMenuItem = New DXMenuItem(My.Resources.Nastaviť_formát_stĺpca, hClick2, My.Resources.dbTableFieldEdit)
                        sMenuPom = New StruMenuPom
                        sMenuPom.Stlpec = oGridViewColumnMenu.Column
                        sMenuPom.CoRobitTyp = 0
                        gvColumnMenuItem.Tag = sMenuPom
                        gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                        gvColumnMenuItem = New DXMenuItem(My.Resources.Nastaviť_vlastnosti_stĺpca, hClick2, My.Resources.dbTableFieldEdit)
                        sMenuPom = New StruMenuPom
                        sMenuPom.Stlpec = oGridViewColumnMenu.Column
                        sMenuPom.CoRobitTyp = 100
                        gvColumnMenuItem.Tag = sMenuPom
                        gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                        gvColumnMenuItem = New DXMenuItem(My.Resources.Odstrániť_sĺpec_z_pohľadu_Ctrl, hClick2, My.Resources.dbTableFieldRemove)
                        sMenuPom = New StruMenuPom
                        sMenuPom.Stlpec = oGridViewColumnMenu.Column
                        sMenuPom.CoRobitTyp = 1
                        gvColumnMenuItem.Tag = sMenuPom
                        gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                        'Zneviditelnenie volby len pre ADMIN
                        If Me.oStlpceHelper?.MamAdminPrava Then
                            gvColumnMenuItem = New DXMenuItem(My.Resources.Odstrániť_a_vypnúť_stĺpec_Alt_, hClick2, My.Resources.dbTableFieldDelete)
                            sMenuPom = New StruMenuPom
                            sMenuPom.Stlpec = oGridViewColumnMenu.Column
                            sMenuPom.CoRobitTyp = 2
                            gvColumnMenuItem.Tag = sMenuPom
                            gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)
                        End If

                        If ObneDor.Fw.Base.Systemove.IsDebugMode Then
                            gvColumnMenuItem = New DXMenuItem(My.Resources.Save_default_columns, hClick2, My.Resources.dbTableFieldSave)
                            sMenuPom = New StruMenuPom
                            sMenuPom.CoRobitTyp = 4
                            gvColumnMenuItem.Tag = sMenuPom
                            gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)
                        End If
                    End If

                    gvColumnMenuItem = New DXMenuItem(My.Resources.Reset_stĺpcov, hClick2, My.Resources.dbTableFieldReset)
                    sMenuPom = New StruMenuPom
                    sMenuPom.CoRobitTyp = 3
                    gvColumnMenuItem.Tag = sMenuPom
                    gvColumnMenuItemStlpce.Items.Add(gvColumnMenuItem)

                End If

                ' The derived-panel hook runs after all the standard items are in place, so it can
                ' add to or reorder the finished menu.
                DoplnDoPopupMenuStlpca(oGridViewColumnMenu)
                OdstranPodmieneneFormatovanieStlpca(oGridViewColumnMenu, e, CType(63, GridStringId))

            End If

        End If

    End Sub

    ''' <summary>
    ''' Empty hook where a derived panel can add its own items to a column header menu.
    ''' </summary>
    Public Overridable Sub DoplnDoPopupMenuStlpca(menu As GridViewColumnMenu)

    End Sub

    ''' <summary>
    ''' Removes the first menu item whose Tag equals the given GridStringId; when none matches, the
    ''' menu is left unchanged.
    ''' </summary>
    Private Sub OdstranPolozkuMenu(e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs, menuColumn As GridStringId)
        Dim prMenu As DXMenuItem = CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).
            Items.AsEnumerable().FirstOrDefault(Function(polozka) polozka.Tag IsNot Nothing AndAlso polozka.Tag.Equals(menuColumn))

        If prMenu IsNot Nothing Then
            CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Remove(prMenu)
        End If
    End Sub

    ''' <summary>
    ''' Removes the item tagged 63 for columns bound to an XPO member that is neither persistent nor
    ''' aliased, unless the grid is bound to an XPBaseCollection. Columns with no matching member
    ''' keep the item.
    ''' </summary>
    Private Sub OdstranPodmieneneFormatovanieStlpca(menu As GridViewColumnMenu, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs, menuColumn As GridStringId)
        If menu.Column Is Nothing Then Exit Sub

        Dim XpoMember As XPMemberInfo = DataSpolFun.GetMember(menu.Column?.FieldName, Me.ObjectType, Me.oAplikaciaData)
        If XpoMember Is Nothing Then Exit Sub

        If Not (XpoMember.IsPersistent Or XpoMember.IsAliased) Then
            If TryCast(Me.GridControl.DataSource, XPBaseCollection) Is Nothing Then
                OdstranPolozkuMenu(e, CType(63, GridStringId))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns three flags for a column: the source allows a summary, the column has no summary
    ''' yet, and the column is String or Boolean. Each flag can be True only when the one before it
    ''' is True.
    ''' </summary>
    Public Shared Function DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu(col As GridColumn, _
                                                                          gridview As DevExpress.XtraGrid.Views.Grid.GridView, _
                                                                          collectionObjectType As Type, _
                                                                          appData As AplikaciaData) _
        As Tuple(Of Boolean, Boolean, Boolean)

        Dim podmienkaPripustnySource As Boolean = False
        Dim podmienkaNotNoSummary As Boolean = False
        Dim podmienkaExtraTypPoleSumNa_a_Bool As Boolean = False

        ' With no data source or no column, all three flags are False.
        If gridview.DataSource Is Nothing Or col Is Nothing Then
            Return Tuple.Create(podmienkaPripustnySource, podmienkaNotNoSummary, podmienkaExtraTypPoleSumNa_a_Bool)
        End If

        Dim XpoMember As XPMemberInfo = Nothing
        ' The XPO member is looked up only for bound columns. A column with an UnboundExpression
        ' therefore leaves XpoMember Nothing and returns all False.
        If String.IsNullOrEmpty(col.UnboundExpression) Then
            XpoMember = DataSpolFun.GetMember(col.FieldName, collectionObjectType, appData)
        End If

        If Not XpoMember Is Nothing Then
            ' The source qualifies when its runtime type sits exactly two levels below
            ' XPBaseCollection, or when the member is persistent or aliased.
            If gridview.DataSource.GetType().BaseType.BaseType() Is GetType(XPBaseCollection) Or _
                (Not XpoMember Is Nothing AndAlso (XpoMember.IsPersistent Or XpoMember.IsAliased)) Or _
                Not String.IsNullOrEmpty(col.UnboundExpression) Then
                podmienkaPripustnySource = True
                If col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None Then
                    podmienkaNotNoSummary = True
                    ' For example, a String column with no summary returns (True, True, True),
                    ' while an Integer column returns (True, True, False).
                    If col.ColumnType = GetType(String) OrElse col.ColumnType = GetType(Boolean) Then
                        podmienkaExtraTypPoleSumNa_a_Bool = True
                    End If
                End If
            End If
        End If

        Return Tuple.Create(podmienkaPripustnySource, podmienkaNotNoSummary, podmienkaExtraTypPoleSumNa_a_Bool)

    End Function

End Class
