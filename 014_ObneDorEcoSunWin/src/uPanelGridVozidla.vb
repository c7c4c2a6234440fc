' Opens the vehicle-log form as a child window for the vehicle in the focused grid row when the
' toolbar button is clicked.
Imports ObneDor.EcoSun.Data

Public Class uPanelGridVozidla

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim oMotoroveVozidlo As tMotoroveVozidlo = GridView.GetRow(GridView.FocusedRowHandle)
        defVolbaTlacak = 7003
        Dim form As GridKnihaJazdy = New GridKnihaJazdy(oAplikaciaWin, oMotoroveVozidlo)
        ' Attaching it to the main form opens it inside the main window.
        form.MdiParent = Fw.Win.AplikaciaWin.MainForm
        form.Show()
    End Sub
End Class
