Option Compare Text

Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' The choosing side of the orders grid (GridVyberObjadnavok, uPanelGridObjednavkyFS: orders picked for a document),
    ''' as its sisters uPanelGridPDFV/uPanelGridCP do it: with VyberPreImport the selection changes are passed on
    ''' (Selectovanie) and "Vybrať" collects the selected rows into VybranyObjectMulti.
    ''' </summary>
    Partial Public Class uPanelGridODPFV
        Public Event Selectovanie(ByVal oznacil As Boolean)
        Public VyberPreImport As Boolean = False

        Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
            If VyberPreImport Then
                If e.Action <> CollectionChangeAction.Refresh Then
                    RaiseEvent Selectovanie(e.Action = CollectionChangeAction.Add)
                End If
            End If
        End Sub

        Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
            VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tDokladOPF), False)
            For Each rowHandle As Integer In Me.GridView.GetSelectedRows
                VybranyObjectMulti.Add(Me.GridView.GetRow(rowHandle))
            Next
        End Sub
    End Class
End Namespace
