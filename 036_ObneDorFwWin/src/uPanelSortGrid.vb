' Lets the user put the rows of a persistent-object collection into their own order by rewriting a
' numeric order field, PoradieRiadku, rather than by moving records. One of the two initPanel
' overloads must run first. It records the source view and the data type, then calls PoInitPanel,
' which binds gridView1 to a collection and unit of work, builds the columns, sorts by the order
' field and fills zero values. The up and down buttons, drag and drop and the renumber button then
' change order values, and because the view stays sorted by that field the rows move on screen.
' The save button renumbers the rows, commits outside child-edit mode, refreshes the source view,
' turns on order sorting there and closes the hosting form.
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Public Class uPanelSortGrid
    Implements IPanelStlpce

#Region "Declarations"
    ''' <summary>
    ''' Field name of the order column. It is public and shared, so every instance and the shared
    ''' ZapniVlastneUtriedenie default use the same name. Reassigning it changes the field that all
    ''' the move and renumber routines read and write.
    ''' </summary>
    Public Shared OrderFieldName As String = "PoradieRiadku"
    Const TempOrderFieldName As String = "TempOrder"
    ''' <summary>
    ''' Stays Nothing when the panel is opened from a bGridViewSort. Later checks treat that case as
    ''' a standalone panel that commits its own changes.
    ''' </summary>
    Private luPanelGrid As uPanelGrid
    Private lview As DevExpress.XtraGrid.Views.Grid.GridView
    Private pomColum As String = "Oid"
    ''' <summary>
    ''' Session that holds the edits to order values. CommitChanges on it is what saves a new order.
    ''' </summary>
    Private lUnitofwork As UnitOfWorkSun
    ''' <summary>
    ''' Collection shown in gridView1. DoplnPrazdne scans it directly, so it also reaches objects
    ''' the view does not show as rows.
    ''' </summary>
    Private xpcolctionObnedor As XPBaseCollection
    Public Property PomObjectType As Type Implements IPanelStlpce.PomObjectType
    Private TypDatabazy As Type = Nothing
    Public Property Aplikaciadata As AplikaciaData Implements IPanelStlpce.Aplikaciadata
    Public Property FormatColumnsDict As Dictionary(Of String, String) Implements IPanelStlpce.FormatColumnsDict
    Public Property ChangeColumnsDict As Dictionary(Of String, ChangeSunColumn) Implements IPanelStlpce.ChangeColumnsDict
    Public Property MaSumary As Boolean = False Implements IPanelStlpce.MaSumary
    Public Property DataTypeCollection As Type = Nothing Implements IPanelStlpce.DataTypeCollection
    Public Property IsLinqDatasource As Boolean = False Implements IPanelStlpce.IsLinqDatasource
    Public Property Oid As String = "" Implements IPanelStlpce.Oid
    ''' <summary>
    ''' Records which initPanel ran: 1 when the source is a bGridViewSort and its columns are
    ''' copied, 2 when the source is a uPanelGrid and columns come from its settings. PoInitPanel
    ''' and the save button branch on it.
    ''' </summary>
    Private Typzobrazenia As Integer = 0
    ''' <summary>
    ''' Entry point for a sort-capable grid view. The collection type is read from the view's
    ''' DataSource, and the columns are later copied as they are, with no restored layout.
    ''' </summary>
    Public Overloads Sub initPanel(oAplikaciaWin As AplikaciaWin, ByVal lbogridview As bGridViewSort)
        luPanelGrid = Nothing
        Aplikaciadata = oAplikaciaWin.AplikaciaData
        TypDatabazy = GlobalData.GetCollectionObjectType(lbogridview.DataSource)

        lview = lbogridview
        Typzobrazenia = 1 ' samo sa stylu z XML

        PoInitPanel()
    End Sub

    Public Property StlpcePostFix As String Implements IPanelStlpce.StlpcePostFix
    Private xmlSubor As String
    ''' <summary>
    ''' Entry point for a uPanelGrid. The object type comes from the panel, and a saved XML layout
    ''' is used only when the file named by XMLRestore exists.
    ''' </summary>
    Public Overloads Sub initPanel(ByVal lPanelGrid As uPanelGrid)
        luPanelGrid = lPanelGrid
        Aplikaciadata = luPanelGrid.oAplikaciaData

        TypDatabazy = luPanelGrid.ObjectType

        Dim lbogridview As bGridView = CType(luPanelGrid.GridControl.MainView, bGridView)
        lview = lbogridview

        xmlSubor = lbogridview.XMLRestore
        ' Clears the path when the file is missing, so PoInitPanel falls back to the default or
        ' copied columns and does not try to read a nonexistent layout.
        If (Not My.Computer.FileSystem.FileExists(xmlSubor)) Then
            xmlSubor = Nothing
        End If
        Typzobrazenia = 2 ' custom, podla uzivatela

        PoInitPanel()
    End Sub

    ''' <summary>
    ''' Sets every column to unsorted, so the order column can later become the only sort key.
    ''' </summary>
    Private Shared Sub OdstranUtriedenia(ByVal gridView1 As GridView)
        For Each lColum As GridColumn In gridView1.Columns
            lColum.SortOrder = ColumnSortOrder.None
        Next
    End Sub

    ''' <summary>
    ''' Copies only the field name, caption, visibility and position of each source column into
    ''' gridView1. Editors, widths and formatting are not carried over.
    ''' </summary>
    Private Sub DoplnStlpce()
        For Each lColum As GridColumn In lview.Columns
            Dim lColumn As New DevExpress.XtraGrid.Columns.GridColumn
            lColumn.FieldName = lColum.FieldName
            lColumn.Caption = lColum.Caption
            lColumn.Visible = lColum.Visible
            lColumn.VisibleIndex = lColum.VisibleIndex

            gridView1.Columns.Add(lColumn)
        Next
    End Sub

    ''' <summary>
    ''' In child modes the data comes from the parent object and shares its session. Otherwise a new
    ''' unit of work of the configured type is built with AplikaciaData as its constructor argument,
    ''' together with a collection of the stored type.
    ''' </summary>
    Private Sub PoInitPanel()
        If luPanelGrid IsNot Nothing AndAlso (luPanelGrid.Rezim = ePanelRezim.ChildPanel Or luPanelGrid.Rezim = ePanelRezim.ChildEdit) Then
            xpcolctionObnedor = GetChildDataSource(luPanelGrid)
            lUnitofwork = CType(xpcolctionObnedor.Session, UnitOfWorkSun)
        Else
            lUnitofwork = CType(Activator.CreateInstance(Aplikaciadata.SpolocneAppData.TypUow, New Object() {Aplikaciadata}), UnitOfWorkSun)

            xpcolctionObnedor = New XPCollectionSun(lUnitofwork, TypDatabazy)
        End If
        gridControl1.DataSource = xpcolctionObnedor

        gridView1.Nastavovac = True
        ' Starts from an empty column set so columns from the designer or an earlier init do not
        ' mix with the rebuilt ones.
        gridView1.Columns.Clear()
        If Typzobrazenia = 2 Then
            If Not Aplikaciadata Is Nothing Then
                NacitanieStlpcov.SetGridColumns(gridView1, xpcolctionObnedor, Aplikaciadata, Me)
            End If

            If Not String.IsNullOrEmpty(xmlSubor) Then
                gridView1.RestoreLayoutFromXml(xmlSubor)
            Else


                ' Falls back to copying the source view's columns only when the panel has no
                ' default column set to restore.
                If Not luPanelGrid.RestoreDefaultGridColumns(gridView1, False) Then
                    DoplnStlpce()
                End If


            End If

            ' A restored layout may carry sorts on other columns. Clearing them leaves
            ' PoradieRiadku as the only sort key set below.
            OdstranUtriedenia(gridView1)
        ElseIf Typzobrazenia = 1 Then
            DoplnStlpce()
        End If

        ' Adds the order column when the loaded columns lack it, because the sort and the move
        ' routines all address it by name.
        Dim lclmn As GridColumn = gridView1.Columns.Item(OrderFieldName)
        If lclmn Is Nothing Then
            lclmn = New GridColumn
            lclmn.FieldName = OrderFieldName
            lclmn.Caption = OrderFieldName
            gridView1.Columns.Add(lclmn)
        End If

        ' The ascending sort has to be set before DoplnPrazdne, which reads row 0 as the lowest
        ' order value.
        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        DoplnPrazdne()

        gridView1.Columns.Item(OrderFieldName).Visible = True
        gridView1.Columns.Item(OrderFieldName).VisibleIndex = 0

        ' User sorting is switched off. The move routines treat neighbouring row handles as
        ' neighbouring order values, which holds only while the view is sorted by the order field.
        gridView1.OptionsCustomization.AllowSort = False
        gridView1.OptionsView.ShowGroupPanel = False

        gridView1.OptionsSelection.MultiSelect = True
        gridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        gridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        HoreRiadok()
    End Sub

    ''' <summary>
    ''' Builds the data source for a child panel. Without a parent object it returns a new
    ''' collection of the child type. If the detail member is a single persistent object, it returns
    ''' a collection of that object's type filtered to its Oid, combined by AND with the panel's
    ''' detailFilter when one is set. Any other member value is returned unchanged as the
    ''' collection.
    ''' </summary>
    Public Function GetChildDataSource(ByVal ChildPanel As uPanelGrid) As XPBaseCollection
        ChildPanel.SetGridStyles = True

        Dim lParentObject As XPCustomObject = Nothing

        lParentObject = ChildPanel.ParentObject
        If lParentObject Is Nothing Then
            Return New XPCollectionSun(lUnitofwork, ChildPanel.ObjectType, False)
        End If

        Dim lDetailMember As Object = lParentObject.GetMemberValue(ChildPanel.DetailMember)

        If TypeOf (lDetailMember) Is XPCustomObject Then
            Dim lCriteria As CriteriaOperator

            lCriteria = CriteriaOperator.Parse("[Oid] = ?", lDetailMember.Oid)
            If Not (ChildPanel.detailFilter Is Nothing) Then
                Dim lParsedCriteria As CriteriaOperator = ChildPanel.detailFilter
                lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, lParsedCriteria)
            End If

            Return New XPCollectionSun(lUnitofwork, lDetailMember.GetType(), lCriteria)
        Else
            Return lDetailMember
        End If
    End Function

#End Region

    ''' <summary>
    ''' Focuses the grid first so the moved row stays visibly focused. Handle 0 is the top row, and
    ''' negative handles are not data rows, so nothing can move up from them.
    ''' </summary>
    Private Sub HoreRiadok()
        Dim view As GridView = gridView1
        view.GridControl.Focus()
        Dim index As Integer = view.FocusedRowHandle
        If index <= 0 Then Return
        HoreRiadokPosun(view, index)
    End Sub

    ''' <summary>
    ''' Swaps the order values of the row and the one above it. The sorted view then shows the two
    ''' rows in swapped places, and focus follows the moved row. If both values are equal, the swap
    ''' changes nothing on screen.
    ''' </summary>
    Private Shared Sub HoreRiadokPosun(ByVal view As GridView, ByVal index As Integer)
        Dim row1 As XPObjectObneDor = view.GetRow(index)
        Dim row2 As XPObjectObneDor = view.GetRow(index - 1)
        Dim val1 As Object = row1.GetMemberValue(OrderFieldName)
        Dim val2 As Object = row2.GetMemberValue(OrderFieldName)
        row1.SetMemberValue(OrderFieldName, val2)
        row2.SetMemberValue(OrderFieldName, val1)
        view.FocusedRowHandle = index - 1
    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        DoleRiadok()
    End Sub

    ''' <summary>
    ''' Stops on the last data row. For example, with 5 rows, handle 4 equals DataRowCount - 1, so
    ''' there is no row below it to swap with.
    ''' </summary>
    Private Sub DoleRiadok()
        Dim view As GridView = gridView1
        view.GridControl.Focus()
        Dim index As Integer = view.FocusedRowHandle
        If index >= view.DataRowCount - 1 Then Return
        DoleRiadokPosun(view, index)
    End Sub

    Private Shared Sub DoleRiadokPosun(ByVal view As GridView, ByVal index As Integer)
        Dim row1 As XPObjectObneDor = view.GetRow(index)
        Dim row2 As XPObjectObneDor = view.GetRow(index + 1)
        Dim val1 As Object = row1.GetMemberValue(OrderFieldName)
        Dim val2 As Object = row2.GetMemberValue(OrderFieldName)
        row1.SetMemberValue(OrderFieldName, val2)
        row2.SetMemberValue(OrderFieldName, val1)
        view.FocusedRowHandle = index + 1
    End Sub

    ''' <summary>
    ''' Row hit under the last plain left click. It is set only when a drag may start, and cleared
    ''' once the drag begins.
    ''' </summary>
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing

    Private Sub gridView1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles gridView1.MouseDown
        Dim view As GridView = TryCast(sender, GridView)
        downHitInfo = Nothing

        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))
        ' Clicks with Ctrl, Shift or Alt are left to multi-row selection and never start a drag.
        If Control.ModifierKeys <> Keys.None Then
            Return
        End If
        If e.Button = MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            downHitInfo = hitInfo
        End If
    End Sub


#Region "design"
    ''' <summary>
    ''' Repaints the view only when the hot-track state actually changes, which avoids a redraw on
    ''' every mouse move.
    ''' </summary>
    Public Sub ChangeHotTrackState(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal state As Boolean)
        If state = Me.isHeaderPanelButtonHotTracked Then Return
        Me.isHeaderPanelButtonHotTracked = state
        view.Invalidate()
    End Sub

    Private isHeaderPanelButtonHotTracked As Boolean = False

    Private Sub gridView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridView1.MouseMove
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.Location)
        If info.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column Then
            ChangeHotTrackState(view, True)
        Else
            ChangeHotTrackState(view, False)
        End If

        ' A drag starts only after the pointer leaves a rectangle of the system drag size centred
        ' on the press point. For example, a 4×4 drag size pressed at (100,50) gives the rectangle
        ' (98,48)–(102,52). The row's hit info becomes the drag data.
        If e.Button = MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then
            Dim dragSize As Size = SystemInformation.DragSize
            Dim dragRect As New Rectangle(New Point(downHitInfo.HitPoint.X - dragSize.Width \ 2, downHitInfo.HitPoint.Y - dragSize.Height \ 2), dragSize)
            If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                view.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                downHitInfo = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assigning -1 through the property invalidates the grid, which removes the drop line that
    ''' grid_Paint draws.
    ''' </summary>
    Private Sub gridControl1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridControl1.DragLeave
        DropTargetRowHandle = -1
    End Sub

    Private Sub grid_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridControl1.Leave
        DropTargetRowHandle = -1
    End Sub

    Private Sub gridControl1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridControl1.DragOver

        ' Only drags that carry grid hit info are handled. Any other drag data leaves the effect
        ' unchanged.
        If e.Data.GetDataPresent(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)) Then
            Dim data As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)
            If data Is Nothing Then
                Return
            End If
            sourceRow = data.RowHandle

            Dim grid As DevExpress.XtraGrid.GridControl = TryCast(sender, DevExpress.XtraGrid.GridControl)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grid.MainView, GridView)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(grid.PointToClient(New Point(e.X, e.Y)))
            If info.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Footer Then
                ' Over the footer, the target becomes one past the last data row.
                DropTargetRowHandle = view.DataRowCount
            Else
                DropTargetRowHandle = info.RowHandle
            End If

            ' With several rows selected, any target between the first and last selected handle is
            ' refused. For example, selection {2,3,5} refuses targets 2 through 5, including the
            ' unselected row 4.
            Dim vyber As Boolean = False
            If view.SelectedRowsCount > 1 Then
                Dim index() As Integer = view.GetSelectedRows
                If Not (index Is Nothing) Then
                    If info.RowHandle >= index(0) AndAlso info.RowHandle <= index(index.Length - 1) Then
                        vyber = True
                    End If
                End If
            End If
            ' A move is allowed only onto a real, unselected row that is not the dragged row. In
            ' every other case the effect is None and both markers are reset, so no drop line is
            ' drawn.
            If (Not vyber) AndAlso info.InRow AndAlso Not view.IsRowSelected(info.RowHandle) AndAlso info.RowHandle <> data.RowHandle AndAlso info.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                DropTargetRowHandle = -1
                sourceRow = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Source row of the current drag, updated during DragOver. grid_Paint compares it with the
    ''' target so it draws no line on the row being dragged.
    ''' </summary>
    Private sourceRow As Integer = -1

    ''' <summary>
    ''' Returns the selected row handles, reversed when poradie is True. For example, {2,3,5}
    ''' becomes {5,3,2}. The result is Nothing when the view reports no selection.
    ''' </summary>
    Private Function GetDragData(ByVal view As GridView, ByVal poradie As Boolean) As Integer()
        Dim selectedRows() As Integer = view.GetSelectedRows
        If selectedRows Is Nothing Then Return Nothing
        Dim n As Integer = selectedRows.Length
        Dim newRows(n - 1) As Integer
        Dim j As Integer = 0
        If poradie Then
            For i As Integer = n - 1 To 0 Step -1
                newRows(j) = selectedRows(i)
                j += 1
            Next i
        Else
            newRows = selectedRows
        End If
        Return newRows
    End Function

    Private Sub gridControl1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gridControl1.DragDrop


        Dim lGrid As DevExpress.XtraGrid.GridControl = TryCast(sender, DevExpress.XtraGrid.GridControl)
        Dim lview As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(lGrid.MainView, GridView)


        Dim sourceHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)
        Dim targetHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = lview.CalcHitInfo(lGrid.PointToClient(New Point(e.X, e.Y)))
        Dim SourceRowHandle() As Integer
        Dim sourceRow As Integer, targetRow As Integer
        sourceRow = sourceHitInfo.RowHandle
        targetRow = targetHitInfo.RowHandle

        ' When the view reports no selection, only the dragged row is moved. Otherwise the loop
        ' runs once per selected row. Each pass reads the selection again, because every move
        ' changes order values and so re-sorts the handles. It then moves the first entry, which
        ' is the highest handle when dropping upward and the lowest when dropping downward.
        SourceRowHandle = GetDragData(lview, False)
        If (SourceRowHandle Is Nothing) Then
            MoveRow(sourceRow, targetRow)
        Else
            Dim newRows() As Integer = Nothing
            For Each h As Integer In SourceRowHandle
                If (sourceRow > targetRow) Then
                    newRows = GetDragData(lview, True)
                Else
                    newRows = GetDragData(lview, False)
                End If
                If Not (newRows Is Nothing) Then
                    lview.SelectRow(newRows(0))
                    MoveRow(newRows(0), targetRow)
                End If
            Next
        End If
        ' Clears the target through the property, which repaints the grid without the drop line.
        DropTargetRowHandle = -1
    End Sub

    ''' <summary>
    ''' Draws a 3-pixel red line just above the top edge of the target row, inset by one pixel at
    ''' each side, to mark where a drop would insert. No line is drawn when there is no target, when
    ''' the target is the source, or when the target row has no row info.
    ''' </summary>
    Private Sub grid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles gridControl1.Paint
        If DropTargetRowHandle < 0 OrElse sourceRow = DropTargetRowHandle Then Return
        Dim grid As DevExpress.XtraGrid.GridControl = CType(sender, DevExpress.XtraGrid.GridControl)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = TryCast(view.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim rowInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridRowInfo = info.GetGridRowInfo(DropTargetRowHandle)
        If rowInfo Is Nothing Then Return
        Dim p1 As New Point(rowInfo.Bounds.Left + 1, rowInfo.Bounds.Top - 1)
        Dim p2 As New Point(rowInfo.Bounds.Right - 1, rowInfo.Bounds.Top - 1)
        Dim pen As New Pen(Color.Red, 3)
        e.Graphics.DrawLine(pen, p1, p2)
    End Sub

    ''' <summary>
    ''' Neighbouring rows are swapped directly. For example, moving 3 to 4 swaps 3 down, and moving
    ''' 5 to 4 swaps 5 up. Every other distance goes through MoveRowHore, which places the source
    ''' just before the target row.
    ''' </summary>
    Private Sub MoveRow(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        If sourceRow = targetRow - 1 Then
            DoleRiadokPosun(Me.gridView1, sourceRow)
            Return
        End If
        If sourceRow = targetRow + 1 Then
            HoreRiadokPosun(Me.gridView1, sourceRow)
            Return
        End If
        If sourceRow = targetRow OrElse sourceRow = targetRow + 1 Then Return
        If sourceRow > targetRow Then
            MoveRowHore(sourceRow, targetRow)
        Else
            MoveRowHore(sourceRow, targetRow)
        End If
    End Sub

    Private dropTargetRowHandle_Renamed As Integer = -1

    ''' <summary>
    ''' Every assignment invalidates the grid control, so the drop line is repainted whenever the
    ''' target changes.
    ''' </summary>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(ByVal value As Integer)
            dropTargetRowHandle_Renamed = value
            Me.gridControl1.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Gives the source row the midpoint of the target's order value and the value of the row below
    ''' it, which places the source just after the target. For example, values 3 and 4 give 3.5.
    ''' With no row below, it becomes the target value + 1.
    ''' </summary>
    Private Sub MoveRowDole(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim view As GridView = Me.gridView1
        Dim row1 As XPObjectObneDor = view.GetRow(targetRow)
        Dim row1a As XPObjectObneDor = view.GetRow(targetRow + 1)
        Dim row2 As XPObjectObneDor = view.GetRow(sourceRow)
        Dim p1 As Decimal
        p1 = row1.GetMemberValue(OrderFieldName)
        If row1a Is Nothing Then
            row2.SetMemberValue(OrderFieldName, p1 + 1)
            Return
        End If
        Dim p1a As Decimal
        p1a = row1a.GetMemberValue(OrderFieldName)

        row2.SetMemberValue(OrderFieldName, (p1 + p1a) / 2)
        Return
    End Sub
    ''' <summary>
    ''' Gives the source row the midpoint of the value of the row above the target and the target's
    ''' own value, which places the source just before the target. For example, values 3 and 4 give
    ''' 3.5. At the top, the value above counts as 0, so a target value of 1 gives 0.5. Repeated
    ''' halving keeps the values apart without renumbering the other rows.
    ''' </summary>
    Private Sub MoveRowHore(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim view As GridView = Me.gridView1
        Dim row1 As XPObjectObneDor = view.GetRow(targetRow - 1)
        Dim row1a As XPObjectObneDor = view.GetRow(targetRow)
        Dim row2 As XPObjectObneDor = view.GetRow(sourceRow)
        Dim p1 As Decimal
        If Not row1 Is Nothing Then
            p1 = row1.GetMemberValue(OrderFieldName)
        Else
            p1 = 0
        End If

        If row1a Is Nothing Then
            row2.SetMemberValue(OrderFieldName, p1 + 1)
            Return
        End If

        Dim p1a As Decimal
        p1a = row1a.GetMemberValue(OrderFieldName)

        row2.SetMemberValue(OrderFieldName, (p1 + p1a) / 2)
        Return
    End Sub

#End Region


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles button3.Click
        PrepocitajRiadky()
    End Sub

    ''' <summary>
    ''' Walks the sorted rows from the first by moving focus until IsLastRow, and skips handles that
    ''' return no object. Values are written only after the walk, so changes to the sorted column
    ''' cannot shift rows while they are being visited. The rows are then numbered 1, 2, 3… in their
    ''' displayed order. Nothing is committed here.
    ''' </summary>
    Private Sub PrepocitajRiadky()
        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        gridView1.MoveFirst()

        Dim oObjectsList As New List(Of XPObjectObneDor)

        Dim lValue As Decimal = 1D

        Dim lXpObject As XPObjectObneDor

        Do
            lXpObject = gridView1.GetRow(gridView1.FocusedRowHandle)

            If lXpObject IsNot Nothing Then
                oObjectsList.Add(lXpObject)
            End If
            If gridView1.IsLastRow Then
                Exit Do
            Else
                gridView1.MoveNext()
            End If
        Loop

        For Each oObj As XPObjectObneDor In oObjectsList
            oObj.SetMemberValue(OrderFieldName, lValue)
            lValue += 1D
        Next
        oObjectsList.Clear()
        oObjectsList = Nothing

        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

    End Sub

    ''' <summary>
    ''' Renumbers by row handle from 0 to RowCount - 1, starting at 1 and skipping handles that
    ''' return no object.
    ''' </summary>
    Private Sub PrepocitajZhora()
        Dim view As GridView = Me.gridView1

        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        Dim lXpObject As XPObjectObneDor
        Dim pocetriadkov As Integer = gridView1.RowCount
        Dim lValue As Decimal = 1
        Dim row As Integer = 0

        For i As Integer = 0 To pocetriadkov - 1
            lXpObject = view.GetRow(row)
            row += 1

            If lXpObject IsNot Nothing Then
                lXpObject.SetMemberValue(OrderFieldName, lValue)
                lValue += 1
            End If
        Next

        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
    End Sub

    ''' <summary>
    ''' Runs only when the lowest value in the ascending sort is 0, which means some rows have never
    ''' been ordered. An empty grid exits at once. Every zero object in the collection gets a large
    ''' value counting down from 9999999, so all of them sort after the ordered rows.
    ''' PrepocitajZhora then renumbers everything from 1. For example, [0a,0b,1,2] becomes
    ''' 1,2,0b=9999998,0a=9999999, which is renumbered to 1,2,3,4.
    ''' </summary>
    Public Sub DoplnPrazdne()
        gridView1.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        Dim lXpObject As XPObjectObneDor
        Dim lValue As Decimal = 9999999
        Dim pocetriadkov As Integer = gridView1.RowCount
        Dim actualValue As Decimal
        Dim odchytil As Boolean = False
        lXpObject = gridView1.GetRow(0)

        If lXpObject Is Nothing Then
            Exit Sub
        End If
        actualValue = lXpObject.GetMemberValue(OrderFieldName)

        Dim OrederNuly As New ArrayList

        If actualValue = 0 Then

            For Each oObject As XPObjectObneDor In xpcolctionObnedor
                If oObject.GetMemberValue(OrderFieldName) = 0 Then

                    OrederNuly.Add(oObject)
                    odchytil = True
                End If
            Next

            If odchytil = True Then

                For Each oObject As XPObjectObneDor In OrederNuly
                    oObject.SetMemberValue(OrderFieldName, lValue)
                    lValue -= 1
                Next

                PrepocitajZhora()

                ' The change is committed and the view refreshed for standalone and non-edit
                ' panels. In ChildEdit mode the edits stay in the shared session without a commit
                ' here.
                If luPanelGrid Is Nothing OrElse Not luPanelGrid.Rezim = ePanelRezim.ChildEdit Then
                    lUnitofwork.CommitChanges()
                    Me.gridView1.RefreshData()
                End If


            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears every sort on the given view and then either sorts it by the order column in the
    ''' requested direction, optionally moving that column to the front, or hides the column and
    ''' leaves the view unsorted. A missing order column is created first with width 35.
    ''' </summary>
    Public Shared Sub ZapniVlastneUtriedenie(ByVal lLview As DevExpress.XtraGrid.Views.Grid.GridView, zapnut As Boolean, Optional ByVal lOrderFieldName As String = "PoradieRiadku",
                                      Optional ByVal VzdyPrvyStlpec As Boolean = True, Optional ZobrazitAkSkryty As Boolean = False,
                                      Optional ByVal order As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.Ascending)


        OdstranUtriedenia(lLview)

        Dim lclmn As GridColumn = lLview.Columns.Item(lOrderFieldName)
        If lclmn Is Nothing Then
            lclmn = New GridColumn
            lclmn.FieldName = lOrderFieldName
            lclmn.Caption = lOrderFieldName
            lclmn.Width = 35
            lLview.Columns.Add(lclmn)
        End If

        ' Only resets the width of a hidden column. Visibility changes only through VisibleIndex
        ' below.
        If Not lclmn.Visible And ZobrazitAkSkryty Then
            lclmn.Width = 35
        End If

        If zapnut Then
            lLview.Columns.Item(lOrderFieldName).SortOrder = order
            If VzdyPrvyStlpec Then
                lclmn.VisibleIndex = 0
            End If
        Else
            lclmn.VisibleIndex = -1
            lLview.Columns.Item(lOrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.None
        End If


    End Sub

    ''' <summary>
    ''' Saves the new order. It renumbers the rows to whole numbers, then commits and refreshes the
    ''' source view unless the panel is in ChildEdit mode. A type-2 source is refreshed through its
    ''' panel, any other through the view itself. After that, order sorting is turned on in the
    ''' source view and the hosting form is closed.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        PrepocitajRiadky()
        If luPanelGrid Is Nothing OrElse Not luPanelGrid.Rezim = ePanelRezim.ChildEdit Then
            lUnitofwork.CommitChanges()
            If Typzobrazenia = 2 Then
                luPanelGrid.RefreshGrid()
            Else
                lview.RefreshData()
            End If
        End If
        ZapniVlastneUtriedenie(lview, True, OrderFieldName)
        Me.ParentForm.Close()
    End Sub

    Private Sub uPanelSortGrid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub
End Class
