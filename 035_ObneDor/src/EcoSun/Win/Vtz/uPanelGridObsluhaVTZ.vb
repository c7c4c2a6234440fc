' Grid panel that adds its BarActions items to the main bar at runtime and opens EditVyberObsluhy
' when the add-person button is clicked.
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Vtz

Public Class uPanelGridObsluhaVTZ
    Inherits Fw.Win.uPanelGrid
    Public Sub New()

        InitializeComponent()

        ' Skipped in the designer, so the items are added only at runtime.
        If Not Fw.Base.Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(BarActions, 2)
        End If
    End Sub
    Private Sub BarButtonItemPridatOsobu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatOsobu.ItemClick

        Dim vybrane As New EditVyberObsluhy(oAplikaciaWin, Me)
        vybrane.Show()

    End Sub

End Class
End Namespace
