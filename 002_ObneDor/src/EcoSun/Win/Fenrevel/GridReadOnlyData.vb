' Shows a read-only two-column grid of property/value pairs, with rows kept in a DataTable that
' the helper builds. Callers add, format or remove rows through the public methods, which write
' only to that table. The grid displays these rows once the table is bound on Load. On Load the
' grid takes the parent form's colours, then outside design mode it is configured, bound and sized
' once to its current row count. Rows added after Load do not resize the layout item.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridReadOnlyData

#Region "CONSTANTS"

    ''' <summary>
    ''' These names are both the DataTable column names and the grid field names, so they tie each
    ''' grid column to its data column and mark the value column in CustomDrawCell.
    ''' </summary>
    Private Const COLUMN_1_NAME As String = "Vlastnost"
    Private Const COLUMN_2_NAME As String = "Hodnota"

#End Region

#Region "PRIVATE VARIABLES"

    Private _dataTableHelper As New DataTableHelper
    Private _columnVlastnost As DevExpress.XtraGrid.Columns.GridColumn = Nothing
    Private _columnHodnota As DevExpress.XtraGrid.Columns.GridColumn = Nothing

#End Region

#Region "PRIVATE PROPERTIES"

    Private ReadOnly Property TableData As DataTable
        Get
            ' The columns are created only on first access, so the table always has exactly these
            ' two columns before rows are added or it is bound. The value column is Object so it
            ' can hold any value type.
            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.String)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.Object)
            End If
            Return _dataTableHelper.DataSource
        End Get
    End Property

#End Region

#Region "PUBLIC PROPERTIES"

    Public ReadOnly Property ColumnVlastnost As DevExpress.XtraGrid.Columns.GridColumn
        Get
            ' The column is created and styled on first access only. Its cells take the parent
            ' form's colour and cannot take focus, so the property names read like labels.
            If _columnVlastnost Is Nothing Then
                _columnVlastnost = GridViewData.Columns.AddVisible(COLUMN_1_NAME)
                If Me.ParentForm IsNot Nothing Then
                    _columnVlastnost.AppearanceCell.BackColor = Me.ParentForm.BackColor
                Else
                    _columnVlastnost.AppearanceCell.BackColor = SystemColors.Control
                End If
                _columnVlastnost.OptionsColumn.AllowFocus = False
            End If
            Return _columnVlastnost
        End Get
    End Property

    Public ReadOnly Property ColumnHodnota As DevExpress.XtraGrid.Columns.GridColumn
        Get
            If _columnHodnota Is Nothing Then
                ' The value column is right-aligned, and a custom format type lets
                ' NastavFormatHodnoty apply a format string to it.
                _columnHodnota = GridViewData.Columns.AddVisible(COLUMN_2_NAME)
                _columnHodnota.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                _columnHodnota.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            End If
            Return _columnHodnota
        End Get
    End Property

#End Region

#Region "CONSTRUCTOR"

    Public Sub New()
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
    End Sub

#End Region

#Region "PRIVATE EVENTS"

    Private Sub GridReadOnlyData_Load(sender As Object, e As EventArgs) Handles Me.Load
        NastavGridViewFarby()
        ' Colours are set even in the designer, but configuring, binding and sizing run only at
        ' run time. Sizing comes after binding so that RowCount includes rows added before Load.
        If Not Systemove.IsDesignMode Then
            NastavGridView()
            Me.GridControlData.DataSource = TableData
            NastavGridRozmer()
        End If
    End Sub

#End Region

#Region "PUBLIC METHODS"

    Public Sub PridajRiadok(lValueName As String,
                            lValue As Object)
        Call _dataTableHelper.AddRow(New Object() {lValueName, lValue})
    End Sub

    Public Sub PridajRiadok(lValueName As String,
                            lValue As Object,
                            lFormatString As String)
        ' The value is formatted into a string here, so the cell holds text and the column's
        ' display format no longer affects it.
        Call _dataTableHelper.AddRow(New Object() {lValueName, String.Format(lFormatString, lValue)})
    End Sub

    Public Function VymazRiadok(lIndex As Integer) As Boolean
        Return _dataTableHelper.RemoveRow(lIndex)
    End Function

    Public Sub VymazRiadky()
        TableData.Rows.Clear()
    End Sub

    Public Sub NastavFormatHodnoty(lFormatString As String)
        ' This has no effect until the value column has been created, either by Load or by reading
        ' ColumnHodnota.
        If _columnHodnota IsNot Nothing Then
            _columnHodnota.DisplayFormat.FormatString = lFormatString
        End If
    End Sub

    Public Sub NastavFormatRiadku(lIndex As Integer,
                                  lFormatString As String,
                                  lValueType As eDataType)
        Dim value As Object = Nothing
        ' Rows whose value is null or empty text are left unchanged. For any type other than
        ' String, Number or Decimal, value stays Nothing and the format receives Nothing.
        If Not String.IsNullOrEmpty(_dataTableHelper?.GetRowValue(lIndex, 1)?.ToString()) Then
            Select Case lValueType
                Case eDataType.String
                    value = CStr(_dataTableHelper.GetRowValue(lIndex, 1))
                Case eDataType.Number
                    value = CInt(_dataTableHelper.GetRowValue(lIndex, 1))
                Case eDataType.Decimal
                    value = CDec(_dataTableHelper.GetRowValue(lIndex, 1))
            End Select
            ' The formatted text replaces the original value in column index 1, the value column,
            ' so calling this again formats the text and not the number.
            _dataTableHelper.SetRowValue(lIndex, 1, String.Format(lFormatString, value))
        End If
    End Sub

#End Region

#Region "EVENTS"

    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewData.CustomDrawCell
        If e.Column.FieldName.Equals(COLUMN_2_NAME) Then
            Dim rect As Rectangle = e.Bounds
            ' For bounds at (10,5) sized 100x25, rect becomes (9,4) sized 102x27. The text
            ' rectangle is then 97 wide, keeping the right-aligned text clear of the drawn border.
            rect.Inflate(New Size(1, 1))
            e.Graphics.DrawRectangle(Pens.DarkGray, e.Bounds.X - 1, e.Bounds.Y - 1, e.Bounds.Width, e.Bounds.Height + 1)
            Dim new_rect As New Rectangle(rect.X, rect.Y, rect.Width - 5, rect.Height)
            e.Appearance.DrawString(e.Cache, e.DisplayText, new_rect)
            ' Handled stops the grid's default drawing, so only this border and text appear in
            ' value cells.
            e.Handled = True
        End If
    End Sub

#End Region

#Region "PRIVATE METHODS"

    Private Sub NastavGridView()
        GridViewData.RowHeight = 25 ' jedine takto mi to rozumelo, ze ma byt riadok vyssi ako jeho standardna vyska 20

        ' Clearing first leaves exactly the two columns from the lazy properties, in
        ' property-then-value order.
        GridViewData.Columns.Clear()
        GridViewData.Columns.Add(Me.ColumnVlastnost)
        GridViewData.Columns.Add(Me.ColumnHodnota)

        GridViewData.OptionsBehavior.Editable = False

        GridViewData.OptionsSelection.EnableAppearanceFocusedCell = False
        GridViewData.OptionsSelection.EnableAppearanceFocusedRow = False
        GridViewData.OptionsSelection.EnableAppearanceHideSelection = False

        GridViewData.OptionsView.ShowColumnHeaders = False
        GridViewData.OptionsView.ShowIndicator = False
        GridViewData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        GridViewData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

        GridViewData.RowSeparatorHeight = 2
        GridViewData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridViewData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        Dim color As Color = Me.Parent.BackColor
    End Sub

    Private Sub NastavGridViewFarby()
        If Me.ParentForm IsNot Nothing Then
            GridViewData.Appearance.RowSeparator.BackColor = Me.ParentForm.BackColor
            GridViewData.Appearance.RowSeparator.BorderColor = Me.ParentForm.BackColor
            GridViewData.Appearance.Empty.BackColor = Me.ParentForm.BackColor
        Else
            GridViewData.Appearance.RowSeparator.BackColor = SystemColors.Control
            GridViewData.Appearance.RowSeparator.BorderColor = SystemColors.Control
            GridViewData.Appearance.Empty.BackColor = SystemColors.Control
        End If
    End Sub

    Private Sub NastavGridRozmer()
        ' Nastavenie vysky riadku
        Dim gridInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(GridViewData.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        ' The height is the row count times the view's ColumnRowHeight. For example, 4 rows at 25
        ' give a layout item 100 high, and the width is kept.
        Dim value As Integer = GridViewData.RowCount * gridInfo.ColumnRowHeight
        Me.LayoutControlItemData.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemData.Size = New Size(Me.LayoutControlItemData.Width, value)
    End Sub

#End Region

End Class
End Namespace
