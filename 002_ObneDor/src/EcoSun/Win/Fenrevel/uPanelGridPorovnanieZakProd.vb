' Shows a read-only grid: edit buttons are hidden at runtime, and two difference columns are
' painted red when not zero. The toolbar Update button or F6 asks the user whether to limit the
' data to the last year. It then regenerates the overviews, builds a comparison with that same
' choice, and rebinds the panel to it.
Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPorovnanieZakProd
    Inherits ObneDor.Fw.Win.uPanelGrid

    Private Sub uPanelGridPorovnanieZakProd_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not DesignMode Then
            SkrytAZakazatEditTlacitka()
        End If
    End Sub

    Private Sub GridView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView.RowCellStyle
        ' Option Compare Text makes these field-name comparisons case-insensitive.
        If e.Column.FieldName = "RozdielOpracovanePrijate" OrElse e.Column.FieldName = "RozdielVydanePrijate" Then
            ' Only cell text exactly "0" stays uncoloured; any other display text, including an
            ' empty cell, turns red.
            If GridView.GetRowCellDisplayText(e.RowHandle, e.Column) <> "0" Then
                e.Appearance.ForeColor = Color.Red
            End If
        End If
    End Sub

    Private Sub BarButtonItemUpdate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUpdate.ItemClick
        PrepocitajData()
    End Sub
    Private Sub GridView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.F6 Then
            PrepocitajData()
        End If
    End Sub

    ''' <summary>
    ''' A fresh unit of work is created on each recalculation.
    ''' </summary>
    Private Sub PrepocitajData()
        Dim aposledny = Info.Yn("Zobraziť prehľad zákazok len za posledný rok?")
        Dim oHelper As New PrehladZakaziekHelper(New UnitOfWorkEcoSun(oAplikaciaData))
        ' Runs before the comparison, with the same year-limit flag.
        oHelper.GenerujPrehladyZakaziek(aposledny, False)
        InitAsParent(oHelper.GenerujPorovnanie(aposledny, False), Nothing, oAplikaciaWin, False, False, Nothing)
    End Sub
End Class
End Namespace
