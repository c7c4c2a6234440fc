' Grid panel for mailings that handles three things. Releasing the mouse over an
' "OdoslatHromadneNeskor" cell passes that cell's value to
' uPanelGridMailingZoznam.oznacPoslatOffline. After PoInit, the extra toolbar button appears only
' when ElraRel is set. Clicking that button imports mail history and reloads the grid.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Win

Public Class uPanelGridMailing

    Private Sub GridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView.MouseUp
        Dim oView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim MyHit As GridHitInfo = oView.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))
        ' AndAlso short-circuits, so Column is read only when the hit lands on a row cell.
        If MyHit.InRowCell AndAlso MyHit.Column.FieldName.Equals("OdoslatHromadneNeskor") Then
            Dim previous As Boolean = oView.GetRowCellValue(MyHit.RowHandle, MyHit.Column)
            uPanelGridMailingZoznam.oznacPoslatOffline(previous, Me)
        End If

    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("CrmModulyMailingy")
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' The import button stays hidden unless ElraRel is set.
        If oAplikaciaData.SpolocneAppData.ElraRel Then
            ' The button is inserted at link index 9, so the main bar must already hold at least
            ' nine links.
            BarHlavny.ItemLinks.Insert(9, BarButtonItemPrevOut)
            BarButtonItemPrevOut.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub BarButtonItemPrevOut_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrevOut.ItemClick
        Dim import As New ImportHistorieMailovEcosun(oAplikaciaWin)
        import.ImportujHistoriuMailov(1, Nothing, Nothing)
        ' The grid is reloaded so that imported history rows appear.
        RefreshGrid()
    End Sub
End Class
