' Grid panel for asset movements whose toolbar button opens a modal GridKontacia dialog for the
' focused row.
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Pu
Public Class uPanelGridPohybyMajetok
    Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať prípadné inicializácie za volanie InitializeComponent().
        If Not Systemove.IsDesignMode Then

        End If
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
    End Sub

    Private Sub BarButtonItemKontacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontacia.ItemClick
        ' DirectCast throws unless the focused row is a Data.tPohybMajetok, and with no focused
        ' row, calling GetKontacie on Nothing throws too.
        Dim vF As New GridKontacia(oAplikaciaWin, FocusedObject, DirectCast(FocusedObject, Data.tPohybMajetok).GetKontacie)
        vF.ShowDialog()
    End Sub

End Class
End Namespace
