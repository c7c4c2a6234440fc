' Grid panel that, outside design mode, adds its BarButtonsExt and BarActions groups to the main
' bar, and handles two buttons: one opens an EditVyberOrganizacia form, the other calls
' VolajTlacak with this panel.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class uPanelGridPoistovna
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Runs only at runtime, never in the designer.
            PridajPolozkyNaHlavnyBar(Me.BarButtonsExt, 2)
            PridajPolozkyNaHlavnyBar(Me.BarActions, 11)
        End If
    End Sub

    Private Sub BarButtonItemVytvoritZOrganizacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVytvoritZOrganizacie.ItemClick
        ' Shown modeless and given this panel, so the click handler returns at once.
        Dim oForm As New EditVyberOrganizacia(oAplikaciaWin, Me)
        oForm.Show()
    End Sub

    Private Sub BarButtonRegistracneListy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonRegistracneListy.ItemClick
        oAplikaciaWin.VolajTlacak(Me, 23, Nothing)
    End Sub

End Class
End Namespace
