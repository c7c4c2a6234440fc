' Shows tDokladPEVE documents in a grid, remembers which rows the user selected so the selection
' can be restored after column filtering, and shows totals of the selected rows in the footer. Two
' handlers react to selection changes. One updates the remembered list. The other recomputes the
' base, total and VAT sums and the row count, then invalidates the footer so the custom summary
' cells redraw from those fields. Focus changes are passed on as ZobrazRozpisPenale.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridZberneDoklady
    Inherits uPanelGrid

    Public FuncVyberFilter As Func(Of Boolean)
    ''' <summary>
    ''' Rows the user selected, kept across filter changes so they can be selected again.
    ''' </summary>
    Private selectedRows As New List(Of tDokladPEVE)
    ''' <summary>
    ''' True only while ColumnFilterChanged reselects rows, so GridView_SelectionChanged ignores
    ''' those calls and leaves selectedRows unchanged.
    ''' </summary>
    Private filtrujeSa As Boolean = False
    Private sumaZaklad As Decimal
    Private sumCelkom As Decimal
    Private sumDph As Decimal
    Private PocDL As Integer
    Public Event ZobrazRozpisPenale()
    ''' <summary>
    ''' Calls the optional filter callback and ignores its Boolean result, then selects each
    ''' remembered row again by looking up its current handle.
    ''' </summary>
    Public Overrides Sub ColumnFilterChanged()
        If Me.FuncVyberFilter IsNot Nothing Then Me.FuncVyberFilter.Invoke()
        filtrujeSa = True
        For Each item In selectedRows
            Dim rowHandle As Integer = GridView.FindRow(item)
            GridView.SelectRow(rowHandle)
        Next
        filtrujeSa = False
    End Sub

    Private Sub GridView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
        If filtrujeSa Then Exit Sub
        Select Case e.Action
            ' Adds or removes the focused row, not a row taken from the event arguments.
            Case CollectionChangeAction.Add
                If CType(GridView.GetFocusedRow, Object) IsNot Nothing AndAlso TypeOf CType(GridView.GetFocusedRow, Object) Is tDokladPEVE Then
                    Dim focusedRow = CType(GridView.GetFocusedRow, tDokladPEVE)
                    selectedRows.Add(focusedRow)
                End If
            Case CollectionChangeAction.Remove
                If CType(GridView.GetFocusedRow, Object) IsNot Nothing AndAlso TypeOf CType(GridView.GetFocusedRow, Object) Is tDokladPEVE Then
                    Dim focusedRow = CType(GridView.GetFocusedRow, tDokladPEVE)
                    selectedRows.Remove(focusedRow)
                End If
            ' Merges every currently selected row into the list and skips rows already present;
            ' with nothing selected, the list is left as it is.
            Case CollectionChangeAction.Refresh
                If GridView.GetSelectedRows.Count = 0 Then Exit Select
                For Each rowHandle As Integer In GridView.GetSelectedRows()
                    If TypeOf GridView.GetRow(rowHandle) Is tDokladPEVE Then
                        Dim selectedRow = CType(GridView.GetRow(rowHandle), tDokladPEVE)
                        If Not selectedRows.Contains(selectedRow) Then
                            selectedRows.Add(selectedRow)
                        End If
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the totals from zero over the selected row handles. For example, two selected rows
    ''' with Zaklad 10 and 5.50 give sumaZaklad 15.50 and PocDL 2.
    ''' </summary>
    Sub UpdateSelectedSum()
        sumaZaklad = 0
        sumCelkom = 0
        sumDph = 0
        PocDL = 0
        For Each rowHandle As Integer In GridView.GetSelectedRows
            sumaZaklad += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, $"{NameOf(tDokladPEVE.Zaklad)}"))
            sumCelkom += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, $"{NameOf(tDokladPEVE.Celkom)}"))
            sumDph += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, $"{NameOf(tDokladPEVE.Dph)}"))
            PocDL += 1
        Next
    End Sub

    Private Sub gridView1_CustomDrawFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs) _
     Handles GridView.CustomDrawFooterCell
        ' Only custom summary items show the selection totals, formatted with two decimals; the
        ' Cislo column shows the selected row count without decimals, and all other footer cells
        ' keep their own text.
        If e.Info.SummaryItem.SummaryType = SummaryItemType.Custom AndAlso e.Info.Column.FieldName = $"{NameOf(tDokladPEVE.Zaklad)}" Then
            e.Info.DisplayText = sumaZaklad.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = SummaryItemType.Custom AndAlso e.Info.Column.FieldName = $"{NameOf(tDokladPEVE.Celkom)}" Then
            e.Info.DisplayText = sumCelkom.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = SummaryItemType.Custom AndAlso e.Info.Column.FieldName = $"{NameOf(tDokladPEVE.Dph)}" Then
            e.Info.DisplayText = sumDph.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = SummaryItemType.Custom AndAlso e.Info.Column.FieldName = $"{NameOf(tDokladPEVE.Cislo)}" Then
            e.Info.DisplayText = PocDL.ToString("n0")
        Else
        End If
    End Sub

    Event SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)

    ''' <summary>
    ''' Raises the event, then refreshes the sums and invalidates the footer so CustomDrawFooterCell
    ''' shows the new values.
    ''' </summary>
    Private Sub gridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) _
     Handles GridView.SelectionChanged
        RaiseEvent SelectionChanged(sender, e)
        Me.UpdateSelectedSum()
        GridView.InvalidateFooter()
    End Sub
    Private Sub uPanelGridZberneDoklady_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        RaiseEvent ZobrazRozpisPenale()
    End Sub
End Class
