' Extends the DevExpress grid view with shared project defaults, and adds a menu button painted
' into the row-indicator header that opens a column menu. It can anchor a column's filter popup to
' an outside button or to the focused cell, and it raises ColumnSorting for header clicks and sort
' menu items. Focused rows are recorded into MoveHistory by their Guid Oid, and layout and filter
' changes are reported to the hosting panel or form. Date filters typed in the UI are widened to
' cover whole days, and an optional old-style auto filter row treats a leading '*' as a Contains
' search. The mouse handlers share the fields SortColumn and isHeaderPanelButtonHotTracked across
' events.
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraCharts
Imports System.ComponentModel.Design
Imports DevExpress.Data.Details
Imports System.Windows.Forms.Design
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.Utils.Drawing
Imports ObneDor.Fw.Base

<ToolboxBitmap(GetType(GridView)),ToolboxItem(true)> _
Public Class bGridView
Inherits DevExpress.XtraGrid.Views.Grid.GridView
    Implements IGridViewSun

    ''' <summary>
    ''' Selects how FocusedRowChanged reads the Oid: from the "Oid" cell when True, not at all when
    ''' IsDataTableDatasource is True, otherwise from the row object itself.
    ''' </summary>
    Public IsLinqDatasource As Boolean = False
    Public IsDataTableDatasource As Boolean = False
    Public Property Nastavovac As Boolean
    ''' <summary>
    ''' Receives the Oid of each newly focused row, and is disposed and set to Nothing when the view
    ''' is disposed.
    ''' </summary>
    Public Property MoveHistory As New GridViewMoveHistory Implements IGridViewSun.MoveHistory

#Region "Custom menu a podklad na filter stlpca mimo grida"
    Public Sub New()
        Me.New(Nothing)
    End Sub
    ''' <summary>
    ''' The defaults set here apply to every instance, including views created at design time or as
    ''' detail levels.
    ''' </summary>
    Public Sub New(ByVal gc As DevExpress.XtraGrid.GridControl)
        MyBase.New(gc)

        'požaduje sa, aby striedali farby riadkov
        Me.OptionsView.EnableAppearanceEvenRow = True
        Me.Appearance.EvenRow.Options.UseBackColor = True
        Me.OptionsView.ColumnAutoWidth = False
        Me.OptionsBehavior.Editable = False
        Me.OptionsSelection.MultiSelect = True

        Me.OptionsBehavior.AllowIncrementalSearch = True
        Me.OptionsView.ShowGroupPanel = False

        Me.OptionsHint.ShowCellHints = True
        Me.OptionsHint.ShowColumnHeaderHints = True
        Me.OptionsHint.ShowFooterHints = True

        Me.OptionsView.ShowHorizontalLines = DefaultBoolean.True
        Me.OptionsView.ShowVerticalLines = DefaultBoolean.True
        Me.OptionsMenu.ShowConditionalFormattingItem = True

        ' Excel-style popups are what ShowFilterPopup below repositions when CallingControl is
        ' set.
        Me.OptionsFilter.ColumnFilterPopupMode = ColumnFilterPopupMode.Excel
        Me.OptionsFilter.AllowAutoFilterConditionChange = DefaultBoolean.False

        ' ExtendedSync keeps detail views in step with the master; see ApplyLevelDefaults and
        ' CreateDataController for how detail data controllers are chosen.
        Me.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.ExtendedSync

    End Sub

    'GridView - show row indicator
#Region "Dynamicly painted button in grid rows indicator"
    ''' <summary>
    ''' Tracks whether the mouse is over the indicator header panel; CustomDrawRowIndicatorExtracted
    ''' reads it to pick the colored or gray menu image.
    ''' </summary>
    Private isHeaderPanelButtonHotTracked As Boolean = False
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing

    ''' <summary>
    ''' Repaints only when the hot-track state actually flips, so continuous mouse moves over the
    ''' same area cause no redraws. The flag is passed ByRef because the method is Shared and other
    ''' grid views can reuse it with their own field.
    ''' </summary>
    Public Shared Sub ChangeHotTrackState(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal state As Boolean, ByRef isHeaderPanelButtonHotTracked As Boolean)
        If state = isHeaderPanelButtonHotTracked Then
            Return
        End If
        isHeaderPanelButtonHotTracked = state
        view.Invalidate()
    End Sub

    ''' <summary>
    ''' Either mouse button on the indicator header panel opens the column menu; DoShowMenu ignores
    ''' every other hit area.
    ''' </summary>
    Private Sub bGridView_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Or e.Button = System.Windows.Forms.MouseButtons.Right Then
            bGridView.DoShowMenu(Me.CalcHitInfo(New System.Drawing.Point(e.X, e.Y)), Me)
        End If
    End Sub

    ''' <summary>
    ''' After a column filter is applied, the first row returned by GetSelectedRows is scrolled into
    ''' view; with no selection the view scrolls back to the top row.
    ''' </summary>
    Protected Overrides Sub OnApplyColumnsFilterComplete()
        MyBase.OnApplyColumnsFilterComplete()
        Dim i As Integer() = GetSelectedRows()
        Dim IDRiadka As Integer = 0
        If i.Length > 0 Then
            IDRiadka = i(0)
            MyBase.MakeRowVisible(IDRiadka)
        Else
            MyBase.TopRowIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Shared so that any GridView can share the hot-track behaviour; sender must be a GridView,
    ''' because the result of TryCast is used without a check.
    ''' </summary>
    Public Shared Sub MouseMoveExtracted(sender As Object, e As MouseEventArgs, ByRef isHeaderPanelButtonHotTracked As Boolean)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.Location)

        If info.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.IndicatorHeaderPanel Then
            bGridView.ChangeHotTrackState(view, True, isHeaderPanelButtonHotTracked)
        Else
            bGridView.ChangeHotTrackState(view, False, isHeaderPanelButtonHotTracked)
        End If
    End Sub

    Private Sub gridView1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        MouseMoveExtracted(sender, e, Me.isHeaderPanelButtonHotTracked)
    End Sub

    Private Sub gridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles Me.CustomDrawRowIndicator
        CustomDrawRowIndicatorExtracted(e, Me.isHeaderPanelButtonHotTracked)
    End Sub

    ''' <summary>
    ''' Only the left header cell of the indicator column (row handle InvalidRowHandle) is custom
    ''' drawn; all row indicators keep default painting because Handled stays False for them.
    ''' </summary>
    Public Shared Sub CustomDrawRowIndicatorExtracted(e As Views.Grid.RowIndicatorCustomDrawEventArgs, ByRef isHeaderPanelButtonHotTracked As Boolean)
        Dim info = e.Info
        If info.Kind = IndicatorKind.Header And info.HeaderPosition = HeaderPositionKind.Left Then
            If e.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                ' The default header background is painted first so the image is drawn on top of
                ' it.
                e.Painter.DrawObject(e.Info)

                ' Subtracting 8 from each half-size centers an image 16 pixels square; for example
                ' a 40-pixel-wide cell gives 20 - 8 = 12. CInt rounds half to even, so a width of
                ' 41 gives 20.5, which becomes 20.
                Dim nX As Integer = CInt(e.Bounds.Width / 2) - 8
                Dim nY As Integer = CInt(e.Bounds.Height / 2) - 8

                If (isHeaderPanelButtonHotTracked) Then
                    e.Graphics.DrawImage(My.Resources.menu_16, nX, nY)
                Else
                    e.Graphics.DrawImage(My.Resources.menu_16gray, nX, nY)
                End If
                ' Handled stops the grid from painting the header again over the image.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu is built fresh for each click and initialized with the hit info, so it always
    ''' reflects the columns of the view that was clicked.
    ''' </summary>
    Public Shared Sub DoShowMenu(hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo, lGridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim menu As DevExpress.XtraGrid.Menu.GridViewMenu = Nothing
        If hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.IndicatorHeaderPanel Then
            menu = New GridViewColumnButtonMenu(lGridView)
            menu.Init(hi)
            menu.Show(hi.HitPoint)
        End If
    End Sub

    ''' <summary>
    ''' Releases MoveHistory and detaches the handlers for popup menus and focused-row changes when
    ''' the view is disposed.
    ''' </summary>
    Private Sub bGridView_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not MoveHistory Is Nothing Then
            MoveHistory.Dispose()
        End If
        MoveHistory = Nothing
        If Not Me Is Nothing Then
            RemoveHandler Me.PopupMenuShowing, AddressOf Me.GridView_PopupMenuShowing
            RemoveHandler Me.FocusedRowChanged, AddressOf bGridView_FocusedRowChanged
        End If
    End Sub

    Private Sub GridView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles Me.PopupMenuShowing
        ' Captions are replaced only under a Slovak UI culture; otherwise the DevExpress captions
        ' stay as they are.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName <> "sk" Then
            Return
        End If

        'Translate standard column popup menus
        If e.MenuType = Views.Grid.GridMenuType.Column Then
            Dim view As GridViewColumnMenu = DirectCast(e.Menu, GridViewColumnMenu)
            For Each item As DXMenuItem In view.Items
                If item.Tag = GridStringId.MenuColumnGroupBox Then
                    ' The caption is chosen from the current ShowGroupPanel value, so the item
                    ' offers "show" while the panel is hidden and "hide" while it is visible.
                    If Not Me.OptionsView.ShowGroupPanel Then
                        item.Caption = My.Resources.Zobraziť_panel_zoskupovania
                    Else
                        item.Caption = My.Resources.Skryť_panel_zoskupovania
                    End If
                ElseIf item.Tag = GridStringId.MenuColumnColumnCustomization Then
                    item.Caption = My.Resources.Výber_stĺpcov
                End If
            Next item
        ElseIf e.MenuType = views.Grid.GridMenuType.GroupPanel Then
            Dim ColumnMenuGroupPanel As GridViewGroupPanelMenu = DirectCast(e.Menu, GridViewGroupPanelMenu)
            For Each item As DXMenuItem In ColumnMenuGroupPanel.Items
                If item.Tag = GridStringId.MenuColumnGroupBox Then
                    If Not Me.OptionsView.ShowGroupPanel Then
                        item.Caption = My.Resources.Zobraziť_panel_zoskupovania
                    Else
                        item.Caption = My.Resources.Skryť_panel_zoskupovania
                    End If
                End If
            Next item
        End If
    End Sub

    Dim m_CallingButton As System.Windows.Forms.Control  ' sem sa uloží Button alebo grid, ktory nieco vola grid (zatiaľ jediná volajuca vec - XtraForm na zobrazenie filtra)

    Public Property CallingControl() As System.Windows.Forms.Control
        Get
            Return m_CallingButton
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            m_CallingButton = value
        End Set
    End Property

    ''' <summary>
    ''' CallingControl is set before the column is checked, so if lGridColumn is Nothing the button
    ''' stays stored and will position the next filter popup. MakeColumnVisible scrolls horizontally
    ''' so the column header exists when the popup opens.
    ''' </summary>
    Public Sub DajFilterColumnsu(lGridColumn As DevExpress.XtraGrid.Columns.GridColumn, lbutton As bSimpleButton)
        '31.12.2023 Predelal som to, lebo ak vo filtri bola pouzita vyhladavacnica, tak sa zle zobrazilo
        CallingControl = lbutton
        If lGridColumn Is Nothing Then Return
        Me.MakeColumnVisible(lGridColumn)
        ShowFilterPopup(lGridColumn)
    End Sub

    ''' <summary>
    ''' Returns the column for FieldName, creating and adding it if the view has none. Either way
    ''' the column can be moved but cannot be hidden from the customization form, and a hidden
    ''' column is placed first (VisibleIndex 0).
    ''' </summary>
    Public Function PreverVyrobStlpec(FieldName As String) As GridColumn
        Dim col As GridColumn
        col = Me.Columns(FieldName)
        If col Is Nothing Then
            col = New GridColumn()
            col.FieldName = FieldName
            Me.Columns.Add(col)
        End If
        If Not col Is Nothing Then
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowShowHide = False
            If col.VisibleIndex = -1 Then col.VisibleIndex = 0
        End If
        Return col
    End Function

    ''' <summary>
    ''' Forces the Excel filter to apply each change immediately. When CallingControl is set, the
    ''' popup bounds are replaced, and CallingControl is cleared afterwards so the placement applies
    ''' to one popup only.
    ''' </summary>
    Protected Overrides Sub ShowFilterPopup(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal bounds As System.Drawing.Rectangle, ByVal ownerControl As System.Windows.Forms.Control, ByVal creator As Object)
        column.OptionsFilter.ImmediateUpdatePopupExcelFilter = DevExpress.Utils.DefaultBoolean.True
        If Not Me.CallingControl Is Nothing Then
            If TypeOf CallingControl Is GridControl Then
                'toto prebehne, ak je volany rightklik na grid
                Dim viewInfo = CType(GetViewInfo(), GridViewInfo)
                ' Get the rectangle of a column's focused cell.
                Dim cellInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = viewInfo.GetGridCellInfo(FocusedRowHandle, FocusedColumn)
                ' With a grid as the caller, the popup is anchored to the focused cell instead of
                ' the column header.
                bounds = cellInfo.Bounds
            Else
                'toto prebehne , ak je volane cez button nad gridControlom (ponukaStlpcov_buttonKlik na XtraFormu)
                Dim lBodVOwneri As System.Drawing.Point = ownerControl.PointToClient(CallingControl.FindForm().PointToScreen(CallingControl.Location))
                ' The popup starts at half the button's height below its top edge, for example 12
                ' pixels down for a 24-pixel button, and takes the button's width while keeping
                ' the height the grid proposed.
                Dim lBod As New System.Drawing.Point(lBodVOwneri.X, CInt(lBodVOwneri.Y + CallingControl.Size.Height / 2))
                Dim lVelkost As New System.Drawing.Size(CallingControl.Size.Width, bounds.Size.Height)
                bounds = New Rectangle(lBod, lVelkost)
            End If
            Me.CallingControl = Nothing
        End If
        MyBase.ShowFilterPopup(column, bounds, ownerControl, creator)
    End Sub

    Protected Overrides ReadOnly Property ViewName() As String
        Get
            Return "bGridView"
        End Get
    End Property

    ''' <summary>
    ''' Supplies bCustomizationForm in place of the default column chooser form.
    ''' </summary>
    Protected Overrides Function CreateCustomizationForm() As DevExpress.XtraGrid.Views.Grid.Customization.CustomizationForm
        Return New bCustomizationForm(Me)
    End Function

#End Region

    ''' <summary>
    ''' Records which column header a plain left click (no modifier keys) landed on, so that MouseUp
    ''' can raise ColumnSorting. A click on the header's filter button clears SortColumn, because
    ''' that click opens the filter instead of sorting.
    ''' </summary>
    Private Sub gridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If Control.ModifierKeys = System.Windows.Forms.Keys.None Then
                Dim grid As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim ghi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = grid.CalcHitInfo(e.Location)

                Dim isshapeClicked As Boolean = False
                If ghi.InColumn Then

                    Dim vi As Views.Grid.ViewInfo.GridViewInfo = TryCast(grid.GetViewInfo(), Views.Grid.ViewInfo.GridViewInfo)

                    ' Each header is made of inner elements; only the one of type
                    ' GridFilterButtonInfoArgs marks the filter button's area.
                    For Each d As DevExpress.Utils.Drawing.DrawElementInfo In DirectCast(vi.ColumnsInfo(ghi.Column), DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                        If TypeOf d.ElementInfo Is DevExpress.XtraEditors.Drawing.GridFilterButtonInfoArgs Then
                            If d.ElementInfo.Bounds.Contains(ghi.HitPoint) Then
                                isshapeClicked = True
                                Exit For
                            End If
                        End If

                    Next d

                    If isshapeClicked Then
                        SortColumn = Nothing
                    Else
                        SortColumn = ghi.Column
                    End If
                End If
            End If
        End If
    End Sub

    Public Event ColumnSorting(column As DevExpress.XtraGrid.Columns.GridColumn)
    Private SortColumn As DevExpress.XtraGrid.Columns.GridColumn = Nothing
    ''' <summary>
    ''' Raises ColumnSorting at most once per press, then resets SortColumn so a later MouseUp
    ''' without a matching header click raises nothing.
    ''' </summary>
    Private Sub bGridView_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        'toto by som asi mal natvrdo nastavovat vo vnutri gridu ale dove kazdy dalsi grid pouzivajuci bGridView nezabudne napisat AddHandler a RemoveHandler do metod tam kde sa to deje natvrdo
        If SortColumn IsNot Nothing Then
            RaiseEvent ColumnSorting(SortColumn)
            SortColumn = Nothing
        End If
    End Sub

    Public XMLRestore As String

#End Region

#Region "Rozhodovanie co by sa dalo robit pri stlacani pravej tlacitko mysi na stlpci v gride od widgetu"
    ''' <summary>
    ''' Choosing a format-rule item marks the layout as changed. Sort-ascending and sort-descending
    ''' items from the column menu raise ColumnSorting with the column from the menu.
    ''' </summary>
    Private Sub gvView_GridMenuItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.GridMenuItemClickEventArgs) Handles Me.GridMenuItemClick
        Dim tag = e.DXMenuItem.Tag
        If TypeOf tag Is StringId AndAlso {StringId.FormatRules, StringId.FormatRuleManager}.Contains(tag) Then
            NastavBolaZmenaRozlozeniaPriPouzitiConditionFormatingStlpca()
        End If

        Dim Konflikt As Integer
        Dim je As Boolean
        ' Tags whose text is not an integer end processing here, before the sort check.
        je = Integer.TryParse(e.DXMenuItem.Tag.ToString, Konflikt)
        If Not je Then Exit Sub
        'znaky na triedenie
        If e.MenuType = Views.Grid.GridMenuType.Column Then
            If CInt(e.DXMenuItem.Tag) = GridStringId.MenuColumnSortAscending OrElse CInt(e.DXMenuItem.Tag) = GridStringId.MenuColumnSortDescending Then

                RaiseEvent ColumnSorting(e.Column)
            End If
        End If

    End Sub

#End Region

#Region "spracovavanie history vybratych riadkov"
    ''' <summary>
    ''' Adds the Oid of the newly focused row to MoveHistory; rows with no Oid are skipped.
    ''' </summary>
    Private Sub bGridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        Dim lOid As System.Guid
        Dim newRowHandle As Integer = e.FocusedRowHandle
        Dim newRow As Object = Nothing
        If IsLinqDatasource Then
            newRow = Me.GetRowCellValue(newRowHandle, "Oid")

            ' An empty or missing "Oid" value is not recorded; any other value must be a Guid or
            ' the CType fails.
            If newRow Is Nothing Or (newRow IsNot Nothing AndAlso String.IsNullOrEmpty(newRow.ToString)) Then
            Else
                lOid = CType(newRow, System.Guid)
                MoveHistory.AddRow(lOid)
            End If
            Exit Sub
        End If

        If IsDataTableDatasource Then
            Exit Sub
        End If

        'neni to LINQ
        newRow = Me.GetRow(newRowHandle)
        If newRow Is Nothing Then
            Exit Sub
        End If
        ' The row is accessed late-bound, so every row object in a source of this kind must expose
        ' an Oid convertible to Guid, or this line throws at run time.
        lOid = CType(newRow.Oid, System.Guid)
        MoveHistory.AddRow(lOid)

    End Sub
#End Region

#Region "VirtualMasterDetailMode"
    Private fVirtualMasterDetailMode As VirtualMasterDetailMode = VirtualMasterDetailMode.Disabled
    Property VirtualMasterDetailMode As VirtualMasterDetailMode
        Set(value As VirtualMasterDetailMode)
            fVirtualMasterDetailMode = value
        End Set
        Get
            Return fVirtualMasterDetailMode
        End Get
    End Property

    ''' <summary>
    ''' For detail views that are bGridView, CheckRecreateDataController is called with the detail
    ''' list before the base class applies level defaults, so the detail view's data controller can
    ''' be recreated for that list first.
    ''' </summary>
    Protected Overrides Sub ApplyLevelDefaults(ByVal newGV As DevExpress.XtraGrid.Views.Base.BaseView, ByVal defaultView As DevExpress.XtraGrid.Views.Base.BaseView, ByVal di As DevExpress.Data.Details.DetailInfo, ByVal levelName As String)
        Dim newBGridView As bGridView = TryCast(newGV, bGridView)
        If newBGridView IsNot Nothing Then
            newBGridView.CheckRecreateDataController(di.DetailList)
        End If
        MyBase.ApplyLevelDefaults(newGV, defaultView, di, levelName)
    End Sub


    ''' <summary>
    ''' The controller type depends on VirtualMasterDetailMode, so the mode must be set before the
    ''' controller is created to take effect: Master gets the virtual server-mode controller, Detail
    ''' a plain ServerModeDataController, and Disabled the base default.
    ''' </summary>
    Protected Overrides Function CreateDataController() As DevExpress.Data.BaseGridController
        Select Case fVirtualMasterDetailMode
            Case VirtualMasterDetailMode.Master
                Return New VirtualMasterDetailServerModeDataController()
            Case VirtualMasterDetailMode.Detail
                Return New DevExpress.Data.ServerModeDataController()
            Case Else
                Return MyBase.CreateDataController()
        End Select
    End Function


    Private Sub InitializeComponent()
        CType(Me, ISupportInitialize).BeginInit()

        CType(Me, ISupportInitialize).EndInit()
    End Sub

#End Region

#Region "Riesenie ukladania zmeneneho layoutu"
    ''' <summary>
    ''' Until this is set True, width and position changes (for example while a saved layout is
    ''' loaded) are not reported as layout changes.
    ''' </summary>
    Public UzJeNAcitany As Boolean = False
    Private Sub bGridView_ColumnWidthChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles Me.ColumnWidthChanged
        If UzJeNAcitany Then ZmenaRozlozenia()
    End Sub
    Private Sub bGridView_ColumnPositionChanged(sender As Object, e As EventArgs) Handles Me.ColumnPositionChanged
        If UzJeNAcitany Then ZmenaRozlozenia()
    End Sub
    ''' <summary>
    ''' Notifies the form that the layout changed. If the grid sits directly in a uPanelGrid, that
    ''' panel's ParentForm is used; otherwise the form containing the grid is used. Nothing happens
    ''' if that form is not a bXtraForm.
    ''' </summary>
    Private Sub ZmenaRozlozenia()
        Dim lParent As System.Windows.Forms.Control = Me.GridControl.Parent
        If TypeOf lParent Is uPanelGrid Then
            Dim uPanelGridom As uPanelGrid = lParent
            Dim lXtraFormK As bXtraForm = TryCast(uPanelGridom.ParentForm, bXtraForm)
            If lXtraFormK Is Nothing Then
            Else
                lXtraFormK.MenilRozlozenie()
            End If
        Else
            Dim lForm As bXtraForm = TryCast(Me.GridControl.FindForm(), bXtraForm)
            If lForm Is Nothing Then
            Else
                lForm.MenilRozlozenie()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set while OpravCriteriaDatumovehoStlpca assigns a rewritten filter, so the filter-change
    ''' event raised by that assignment does not rewrite the filter again.
    ''' </summary>
    <NonPersistent()>
    Private Property ChangingColumnFilterManually As Boolean

    ''' <summary>
    ''' Notifies a hosting uPanelGrid of every filter change, but rewrites date criteria only for
    ''' changes that did not come from the rewrite itself.
    ''' </summary>
    Private Sub bGridView_ColumnFilterChanged(sender As Object, e As EventArgs) Handles Me.ColumnFilterChanged
        If UzJeNAcitany Then
        End If
        Dim lParent As System.Windows.Forms.Control = Me.GridControl.Parent
        If TypeOf lParent Is uPanelGrid Then
            Dim uPanelGridom As uPanelGrid = lParent
            uPanelGridom.ColumnFilterChanged()
        End If

        'nasledujuci kod sa vola po editaci filtra krtieria stlpca v GUI gride
        If Not ChangingColumnFilterManually Then
            OpravCriteriaDatumovehoStlpca(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView))
        End If
    End Sub

    ''' <summary>
    ''' Widens date filters built in the UI so they match whole days, rewriting the view's filter in
    ''' place. Nothing happens when there is no filter or while a cell editor holds a value.
    ''' </summary>
    Private Sub OpravCriteriaDatumovehoStlpca(gridView As GridView)

        Dim Criteria As CriteriaOperator = gridView?.ActiveFilterCriteria
        If Criteria Is Nothing Then Return

        If gridView.EditingValue IsNot Nothing Then Return

        Dim setChangingColumnFilterManuallyToTrue As InvokeDelegate = Sub()
                                                                          ChangingColumnFilterManually = True
                                                                      End Sub
        Dim setChangingColumnFilterManuallyToFalse As InvokeDelegate = Sub()
                                                                           ChangingColumnFilterManually = False
                                                                       End Sub


        Select Case Criteria.GetType()
            Case GetType(GroupOperator)
                Dim GrpOp As GroupOperator = CType(Criteria, GroupOperator)
                If GrpOp?.Operands Is Nothing Then Return

                ' For a group, only its top-level binary and between operands are rewritten, by
                ' replacing each operand's text inside the filter string with the rewritten text
                ' in parentheses. For example, [D] = D becomes ([D] >= D And [D] < D plus one
                ' day). Nested groups are left as they are.
                Dim strFilterNew As String = gridView.ActiveFilterString
                For Each oper In GrpOp.Operands
                    Dim binaryOpResult As CriteriaOperator = Nothing
                    Dim betweenOpResult As CriteriaOperator = Nothing
                    If TypeOf oper Is BinaryOperator Then
                        binaryOpResult = OpravCriteriaDatumovehoStlpca_spracujBinaryOperator(oper)
                        If binaryOpResult IsNot Nothing Then
                            strFilterNew = strFilterNew.Replace(oper.ToString(), String.Format("({0})", binaryOpResult))
                        End If
                    ElseIf TypeOf oper Is BetweenOperator Then
                        betweenOpResult = OpravCriteriaDatumovehoStlpca_spracujBetweenOperator(oper)
                        If betweenOpResult IsNot Nothing Then
                            strFilterNew = strFilterNew.Replace(oper.ToString(), String.Format("({0})", betweenOpResult))
                        End If
                    End If
                Next

                'nastavit nove hodnoty filtra
                setChangingColumnFilterManuallyToTrue.Invoke()
                ' The old criteria are cleared before the rewritten string is assigned, and the
                ' flag is held True for the whole assignment so the event raised by it is ignored.
                GrpOp.Operands.Clear()
                gridView.ActiveFilterCriteria = Nothing
                gridView.ActiveFilterString = String.Format("({0})", strFilterNew)
                setChangingColumnFilterManuallyToFalse.Invoke()

            Case GetType(BinaryOperator)
                Dim binaryOpResult As CriteriaOperator = OpravCriteriaDatumovehoStlpca_spracujBinaryOperator(Criteria)
                If binaryOpResult IsNot Nothing Then
                    setChangingColumnFilterManuallyToTrue.Invoke()
                    gridView.ActiveFilterCriteria = binaryOpResult
                    setChangingColumnFilterManuallyToFalse.Invoke()
                End If
            Case GetType(BetweenOperator)
                Dim betweenOpResult As CriteriaOperator = OpravCriteriaDatumovehoStlpca_spracujBetweenOperator(Criteria)
                If betweenOpResult IsNot Nothing Then
                    setChangingColumnFilterManuallyToTrue.Invoke()
                    gridView.ActiveFilterCriteria = betweenOpResult
                    setChangingColumnFilterManuallyToFalse.Invoke()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns a rewritten criterion, or Nothing when the operator is not a date comparison that
    ''' needs widening. Greater and LessOrEqual move the date to 23:59:59 of the same day, so "&gt;
    ''' D" means after day D and "&lt;= D" includes all of day D. Equal becomes the range D &lt;= x
    ''' &lt; D plus one day, and NotEqual is the negation of that range.
    ''' </summary>
    Private Function OpravCriteriaDatumovehoStlpca_spracujBinaryOperator(binaryOperator As CriteriaOperator) As CriteriaOperator
        If TypeOf binaryOperator Is BinaryOperator Then
            Dim binOp As BinaryOperator = binaryOperator
            If binOp IsNot Nothing Then
                Select Case binOp.OperatorType
                    Case BinaryOperatorType.Greater, BinaryOperatorType.LessOrEqual
                        Dim leftOperand As OperandProperty = TryCast(binOp.LeftOperand, OperandProperty)
                        Dim rightOperand As OperandValue = TryCast(binOp.RightOperand, OperandValue)
                        If rightOperand IsNot Nothing AndAlso TypeOf rightOperand.Value Is DateTime Then

                            Dim dateVal As DateTime = rightOperand.Value
                            Dim newDateTimeValue As New DateTime(dateVal.Year, dateVal.Month, dateVal.Day, 23, 59, 59)
                            Dim newBinOperator As CriteriaOperator = New BinaryOperator(leftOperand.PropertyName, newDateTimeValue, binOp.OperatorType)
                            Return newBinOperator

                        End If
                    Case BinaryOperatorType.Equal, BinaryOperatorType.NotEqual
                        Dim leftOperand As OperandProperty = TryCast(binOp.LeftOperand, OperandProperty)
                        Dim rightOperand As OperandValue = TryCast(binOp.RightOperand, OperandValue)
                        If rightOperand IsNot Nothing AndAlso TypeOf rightOperand.Value Is DateTime Then
                            Dim dateVal As DateTime = rightOperand.Value
                            Dim plusOneDay As DateTime = dateVal.AddDays(1)

                            Dim newGrOp As New GroupOperator()
                            newGrOp.OperatorType = GroupOperatorType.And

                            Dim binOpFirst As New BinaryOperator(leftOperand, dateVal, BinaryOperatorType.GreaterOrEqual)
                            newGrOp.Operands.Add(binOpFirst)

                            Dim binOpSecond As New BinaryOperator(leftOperand, plusOneDay, BinaryOperatorType.Less)
                            newGrOp.Operands.Add(binOpSecond)

                            If binOp.OperatorType = BinaryOperatorType.NotEqual Then
                                Return newGrOp.Not
                            Else
                                Return newGrOp
                            End If
                        End If
                End Select
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Moves only the end of a date range to 23:59:59 on its day, so "between A and B" includes all
    ''' of day B. The begin value is kept as it is, and Nothing is returned when the end is not a
    ''' DateTime.
    ''' </summary>
    Private Function OpravCriteriaDatumovehoStlpca_spracujBetweenOperator(betweenOperator As CriteriaOperator) As CriteriaOperator
        Dim betweenOp As BetweenOperator = betweenOperator
        If betweenOp IsNot Nothing Then
            Dim leftOperand As OperandProperty = TryCast(betweenOp.TestExpression, OperandProperty)
            Dim rightOperand As OperandValue = TryCast(betweenOp.EndExpression, OperandValue)

            If rightOperand IsNot Nothing AndAlso TypeOf rightOperand.Value Is DateTime Then
                Dim dateVal As DateTime = rightOperand.Value
                Dim newDateTimeValue As New DateTime(dateVal.Year, dateVal.Month, dateVal.Day, 23, 59, 59)
                Dim newBetweenOperator As CriteriaOperator = New BetweenOperator(leftOperand, betweenOp.BeginExpression, newDateTimeValue)
                Return newBetweenOperator
            End If
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' When the typed value started with '*', that first character is removed, so "*abc" builds a
    ''' Contains criterion for "abc".
    ''' </summary>
    Protected Overrides Function CreateAutoFilterCriterion(column As GridColumn, condition As AutoFilterCondition, _value As Object, strVal As String) As DevExpress.Data.Filtering.CriteriaOperator
        If needContains Then strVal = strVal.Remove(0, 1)
        Return MyBase.CreateAutoFilterCriterion(column, condition, _value, strVal)
    End Function
    Private needContains As Boolean = False
    ''' <summary>
    ''' Under the old auto filter row, a value that starts with '*' sets needContains;
    ''' CreateAutoFilterCriterion and ResolveAutoFilterCondition read whatever value was last set
    ''' here.
    ''' </summary>
    Protected Overrides Function CreateFilterRowInfo(column As GridColumn, _value As Object) As ColumnFilterInfo
        If AplikaciaBase.StaryAutoFilterRow Then
            Dim val As String = If(_value Is Nothing, "", _value.ToString())
            needContains = val.Length > 0 AndAlso val(0) = "*"c
        End If
        Return MyBase.CreateFilterRowInfo(column, _value)
    End Function
    ''' <summary>
    ''' Under the old auto filter row, a '*' prefix means Contains; DateTime, enum and Boolean
    ''' columns compare with Equals, and all others use BeginsWith. Otherwise the base choice is
    ''' used.
    ''' </summary>
    Protected Overrides Function ResolveAutoFilterCondition(column As GridColumn) As AutoFilterCondition
        If AplikaciaBase.StaryAutoFilterRow Then
            If needContains Then Return AutoFilterCondition.Contains
            If column.ColumnType Is GetType(DateTime) Or column.ColumnType.BaseType Is GetType([Enum]) Or column.ColumnType Is GetType(Boolean) Then
                Return AutoFilterCondition.Equals
            End If
            Return AutoFilterCondition.BeginsWith
        Else
            'roto bolo predtym
            Return MyBase.ResolveAutoFilterCondition(column)
        End If
    End Function

    'delegate na invoke
    Delegate Sub InvokeDelegate()

#End Region

#Region "GridView SelectAll() a ClearSelection() co vie byt vypnute v rozhrani"
    ''' <summary>
    ''' Overridable entry points that currently add nothing to the base selection behaviour.
    ''' </summary>
    Public Overrides Sub SelectAll()
        Call MyBase.SelectAll()
    End Sub

    Public Overrides Sub ClearSelection()
        Call MyBase.ClearSelection()
    End Sub
#End Region

#Region "Autoselect celej bunky pri editoch (ak neklikol za text)"
    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ShownEditor
        ' SelectAll is queued with BeginInvoke so it runs after the editor finishes opening and
        ' handling the activating input; the null-conditional call covers an editor that closed in
        ' the meantime.
        GridControl.BeginInvoke(New Action(Sub() ActiveEditor?.SelectAll()))
    End Sub
#End Region

#Region "Treba nastaviť MenilosaRozlozenie pri pouziti Condition Formating stlpca"
    ''' <summary>
    ''' Opening the format-rule expression editor or the rule manager counts as a layout change, the
    ''' same as choosing those items from the column menu.
    ''' </summary>
    Private Sub bGridView_FormatRuleExpressionEditorCreated(sender As Object, e As FormatRuleExpressionEditorEventArgs) Handles Me.FormatRuleExpressionEditorCreated
        NastavBolaZmenaRozlozeniaPriPouzitiConditionFormatingStlpca()
    End Sub
    Private Sub bGridView_FormatRuleManagerFormCreated(sender As Object, e As FormatRuleManagerFormEventArgs) Handles Me.FormatRuleManagerFormCreated
        NastavBolaZmenaRozlozeniaPriPouzitiConditionFormatingStlpca()
    End Sub
    ''' <summary>
    ''' Marks the layout as changed through the hosting uPanelGrid's SpravcaRozlozeni; nothing
    ''' happens when the grid is not inside a uPanelGrid or the panel has no SpravcaRozlozeni.
    ''' </summary>
    Private Sub NastavBolaZmenaRozlozeniaPriPouzitiConditionFormatingStlpca()
        Dim parent As Control = GridControl?.Parent
        If parent IsNot Nothing AndAlso TypeOf parent Is uPanelGrid Then
            Dim uPanelGrid As uPanelGrid = (TryCast(parent, uPanelGrid))
            If uPanelGrid.SpravcaRozlozeni IsNot Nothing Then
                uPanelGrid.SpravcaRozlozeni.MenilosaRozlozenie(True)
            End If
        End If
    End Sub
#End Region


End Class
