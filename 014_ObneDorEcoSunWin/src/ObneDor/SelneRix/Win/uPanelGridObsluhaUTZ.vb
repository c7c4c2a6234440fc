' Grid panel for operators whose constructor adds its action bar to the main bar at run time only,
' and whose add button opens an operator selection form.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridObsluhaUTZ

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        If Not Fw.Base.Systemove.IsDesignMode Then PridajPolozkyNaHlavnyBar(Me.BarActions, 2)
    End Sub
    Private Sub BarButtonItemPridatOsobu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridatOsobu.ItemClick

        Dim oOprava As New EditVyberObsluhy(oAplikaciaWin, Me)
        oOprava.Show()

    End Sub
End Class
End Namespace
