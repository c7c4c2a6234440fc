' Handles a toolbar button click on this grid panel by passing the panel's application data to an
' import routine, which shows an informational message.
Namespace EcoSun.Win.Esc

Public Class uPanelGridCisVzdialenosti

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Call NaimportujVzdialenosti(oAplikaciaData)
    End Sub

    Private Sub NaimportujVzdialenosti(oAplikaciaData As Fw.Data.AplikaciaData)
        Call Fw.Win.Info.Oznam("Funkcia je v rozpracovaní!")
    End Sub

End Class
End Namespace
