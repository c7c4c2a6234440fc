' Two grid panel classes. The second keeps footer totals for whichever rows are selected. When the
' selection changes, it sums the Zaklad, Celkom and Dph cells of the selected rows and counts
' those rows, storing the results in fields. It then invalidates the footer, so the custom-draw
' handler repaints those footer cells from the stored values. A column filter change is passed on
' to an optional callback.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridShopZakaznickaKarta

    Private Sub uPanelGridShopZakaznickaKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
    End Sub
End Class

Public Class upanelgridZberneDklady

    ''' <summary>
    ''' Optional callback set by the owner; when it is Nothing, filter changes do nothing here, and
    ''' its Boolean result is ignored.
    ''' </summary>
    Public FuncVyberFilter As Func(Of Boolean)

    Public Overrides Sub ColumnFilterChanged()
        If FuncVyberFilter IsNot Nothing Then
            FuncVyberFilter.Invoke
        End If
    End Sub

    Private Sub GridView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
    End Sub
    ''' <summary>
    ''' Cached results shared between UpdateSelectedSum and the footer drawing; they stay zero until
    ''' the first selection change.
    ''' </summary>
    Private sumaZaklad As Decimal
    Private sumCelkom As Decimal
    Private sumDph As Decimal
    Private PocDL As Integer
    Public Sub UpdateSelectedSum()
        sumaZaklad = 0
        sumCelkom = 0
        sumDph = 0
        PocDL = 0
        ' Convert.ToDecimal turns a Nothing cell into 0. For example, selected rows with Zaklad
        ' 10.50 and 4.25 give sumaZaklad 14.75 and PocDL 2.
        For Each rowHandle As Integer In GridView.GetSelectedRows()
            sumaZaklad += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, String.Format("{0}", "Zaklad")))
            sumCelkom += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, String.Format("{0}", "Celkom")))
            sumDph += Convert.ToDecimal(GridView.GetRowCellValue(rowHandle, String.Format("{0}", "Dph")))
            PocDL += 1
        Next

    End Sub

    'Charge Summary  
    Private Sub gridView1_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView.CustomDrawFooterCell
        ' Only footer cells with a Custom summary type show the cached values, formatted with the
        ' current culture. The Cislo column shows the row count.
        If e.Info.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom AndAlso e.Info.Column.FieldName = String.Format("{0}", "Zaklad") Then
            e.Info.DisplayText = sumaZaklad.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom AndAlso e.Info.Column.FieldName = String.Format("{0}", "Celkom") Then
            e.Info.DisplayText = sumCelkom.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom AndAlso e.Info.Column.FieldName = String.Format("{0}", "Dph") Then
            e.Info.DisplayText = sumDph.ToString("n2")
        ElseIf e.Info.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom AndAlso e.Info.Column.FieldName = String.Format("{0}", "Cislo") Then
            e.Info.DisplayText = PocDL.ToString("n0")
        Else

        End If
    End Sub

    Private Sub gridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
        UpdateSelectedSum()
        ' Without this call, the footer would keep its old text until the next repaint.
        GridView.InvalidateFooter()
    End Sub

End Class

End Namespace
