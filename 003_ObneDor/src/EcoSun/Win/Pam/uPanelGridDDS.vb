Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class uPanelGridDDS

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Skipped in the designer; BarButtonsExt stays hidden, so its button shows only
            ' through this call.
            PridajPolozkyNaHlavnyBar(BarButtonsExt, 2)
        End If
    End Sub

    Private Sub BarButtonItemVytvoritZOrganizacie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritZOrganizacie.ItemClick
        Dim oVytvorit As New EditVyberOrganizacia(oAplikaciaWin, Me)
        oVytvorit.Show()
    End Sub
End Class
End Namespace
