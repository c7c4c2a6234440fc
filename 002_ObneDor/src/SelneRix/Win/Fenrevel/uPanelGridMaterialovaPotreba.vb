' Adds an order button to a material-requirement grid panel. The button collects every row whose
' DostatokPreVyrobu is False into a collection on the panel's Uow, opens the order-generation form
' modally with those rows, and then refreshes the grid.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data.Fenrevel

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridMaterialovaPotreba


    Private Sub BarButtonItemObjednat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObjednat.ItemClick
        GenerovatOBJ()
    End Sub


    Private Sub GenerovatOBJ()

        Dim lCollection As New XPCollectionSun(Of tVyrobaVydajMaterialu)(Uow, False)

        ' Selecting all rows lets the loop below check every row the view shows.
        GridView.SelectAll()

        Dim lVydaj As tVyrobaVydajMaterialu
        For i = 0 To GridView.GetSelectedRows.Length - 1
            lVydaj = CType(GridView.GetRow(GridView.GetSelectedRows(i)), tVyrobaVydajMaterialu)
            If lVydaj.DostatokPreVyrobu = False Then
                lCollection.Add(lVydaj)
            End If
        Next

        Dim FormGenerovanieObjednavokMaterial As New FormGenerovanieObjednavokMaterial(CType(oAplikaciaWin, AplikaciaWinSelneRix), Me, lCollection)
        FormGenerovanieObjednavokMaterial.ShowDialogSun(Me)

        ' The refresh runs only after the modal dialog has closed.
        RefreshGrid()

    End Sub

End Class
End Namespace
