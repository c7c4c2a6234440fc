' Hosts a SQL text editor and a tab control that holds a messages page plus one grid page per
' result table. PridatTabulku builds a grid page around a DataTable and keeps the table in the
' page's Tag. It shows nulls as NULL and binary values as a size label, and in read-only mode a
' double-click opens the full cell value. AktualnyGrid finds the grid on the selected page.
' MaZmenyDat uses it to commit pending edits before it checks DataEdit's table for changed rows.
' Double-clicking Spravy selects the editor line of the last error.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class SqlManager
    Inherits bXtraForm

Partial Public Class SqlQueryPanel
    Inherits UserControl

    Friend WithEvents Editor As SqlTextEditor
    Friend WithEvents Vysledky As bXtraTabControl
    Friend WithEvents StranaSpravy As bXtraTabPage

    Public Function PridatTabulku(dt As DataTable, nazov As String, editovat As Boolean) As bGridView
        Dim strVysledok As New bXtraTabPage
        strVysledok.Text = nazov
        ' The name uses the page count before this page is added; with three pages already present
        ' it becomes Vysledok3.
        strVysledok.Name = "Vysledok" & Vysledky.TabPages.Count
        strVysledok.Tag = dt

        Dim gridVysledok = New bGridControl
        gridVysledok.Dock = DockStyle.Fill
        gridVysledok.Name = "GridVysledok"
        Dim viewVysledok = New bGridView(gridVysledok)
        viewVysledok.Name = "ViewVysledok"
        viewVysledok.IsDataTableDatasource = True
        gridVysledok.MainView = viewVysledok
        gridVysledok.DataSource = dt
        viewVysledok.OptionsBehavior.Editable = editovat
        viewVysledok.OptionsView.ShowAutoFilterRow = True
        ' The new-row line appears only in editable mode, so read-only results cannot gain rows.
        viewVysledok.OptionsView.NewItemRowPosition = If(editovat, DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom, DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None)
        viewVysledok.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        viewVysledok.OptionsClipboard.CopyColumnHeaders = DevExpress.Utils.DefaultBoolean.True

        For Each col As GridColumn In viewVysledok.Columns
            ' Editable only when the page is editable and the DataColumn is not read-only; binary
            ' columns are forced read-only just below.
            col.OptionsColumn.AllowEdit = editovat AndAlso Not dt.Columns(col.FieldName).ReadOnly

            If dt.Columns(col.FieldName).DataType Is GetType(Byte()) Then
                Dim edit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit() With {
                    .ReadOnly = True
                }
                gridVysledok.RepositoryItems.Add(edit)
                col.ColumnEdit = edit
                col.OptionsColumn.AllowEdit = False
            End If
            col.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Next

        AddHandler viewVysledok.CustomColumnDisplayText,
            Sub(s As Object, e As CustomColumnDisplayTextEventArgs)
                ' Negative indexes do not refer to data source rows, so those rows keep their
                ' default text.
                If e.ListSourceRowIndex < 0 Then Return
                If e.Value Is Nothing OrElse Convert.IsDBNull(e.Value) Then e.DisplayText = "NULL"
                ' A 2048-byte value displays as [binary 2,048 B], using the current culture's
                ' group separator.
                If TypeOf e.Value Is Byte() Then
                    e.DisplayText = String.Format("[binary {0:N0} B]", CType(e.Value, Byte()).Length)
                End If
            End Sub

        AddHandler viewVysledok.DoubleClick,
            Sub(s As Object, e As EventArgs)
                ' In editable mode the double-click is left to cell editing.
                If editovat Then Return
                Dim val = viewVysledok.GetFocusedValue()
                If val Is Nothing OrElse Convert.IsDBNull(val) Then Return

                ' Binary values become continuous hex; bytes 0A and FF give 0AFF.
                Dim text = If(TypeOf val Is Byte(), BitConverter.ToString(CType(val, Byte())).Replace("-", ""), Convert.ToString(val))
                Info.ZobrazitText("Hodnota bunky", text, True, True)
            End Sub

        strVysledok.Controls.Add(gridVysledok)
        Vysledky.TabPages.Add(strVysledok)

        ' Widths are capped at 400 after best-fit, so long values are cut with an ellipsis.
        viewVysledok.BestFitColumns()
        For Each col As GridColumn In viewVysledok.Columns
            col.Width = Math.Min(400, col.Width)
        Next
        Return viewVysledok
    End Function

    Public Function AktualnyGrid() As bGridView
        Dim kartaVysledku = Vysledky.SelectedTabPage
        ' No selection, the messages page, or a page without a grid all yield Nothing.
        If kartaVysledku Is Nothing OrElse kartaVysledku Is StranaSpravy Then Return Nothing
        Dim gridKarty = kartaVysledku.Controls.OfType(Of bGridControl)().FirstOrDefault()
        If gridKarty Is Nothing Then Return Nothing
        Return TryCast(gridKarty.MainView, bGridView)
    End Function

    Public Function MaZmenyDat() As Boolean
        Dim grid = AktualnyGrid()
        If grid IsNot Nothing Then
            ' Posts an edit still in progress, so it counts as a change.
            grid.PostEditor()
            grid.UpdateCurrentRow()
        End If

        ' Added, modified and deleted rows all count; with no DataEdit the result is False.
        Return DataEdit IsNot Nothing AndAlso DataEdit.Tabulka.Rows.Cast(Of DataRow).Any(Function(r) r.RowState <> DataRowState.Unchanged)
    End Function

    Private Sub ChybaDvojklik(sender As Object, e As EventArgs) Handles Spravy.DoubleClick
        If PoslednyVysledok Is Nothing OrElse PoslednyVysledok.Chyba Is Nothing Then Return
        Editor.VyberRiadok(PoslednyVysledok.ChybaRiadok)
    End Sub

End Class
End Class
