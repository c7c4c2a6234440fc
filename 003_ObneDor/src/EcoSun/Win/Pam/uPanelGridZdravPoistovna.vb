' Sets up a grid panel whose extra toolbar buttons open an organization picker or print one of two
' reports directly. Outside design mode, the constructor moves two bar groups onto the main bar
' and turns on DropIdentityMap.
Option Strict On
Option Explicit On

Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class uPanelGridZdravPoistovna

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' This block is skipped in the designer, so the bar is not rebuilt there.
        If Not Systemove.IsDesignMode Then
            ' Add any initialization after the InitializeComponent() call.
            Me.PridajPolozkyNaHlavnyBar(Me.BarButtonsExt, 2)
            Me.PridajPolozkyNaHlavnyBar(Me.BarActions, 11)
            Me.DropIdentityMap = True
        End If
    End Sub

    Private Sub BarButtonItemVytvoritZOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritZOrganizacie.ItemClick
        Dim o As New ObneDor.EcoSun.Win.Pam.EditVyberOrganizacia(Me.oAplikaciaWin, Me)
        o.Show()
    End Sub
    Private Sub BarButtonRegistracnyList_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRegistracnyList.ItemClick
        ' Both print handlers set the print choice and the direct-print flag before VolajTlacak is
        ' called with this panel.
        Me.defVolbaTlacak = 1210
        Me.PriamaTlac = True
        Me.oAplikaciaWin.VolajTlacak(Me, 31, Nothing)
    End Sub

    Private Sub BarButtonVykaz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVykaz.ItemClick
        Me.defVolbaTlacak = 2221
        Me.PriamaTlac = True
        Me.oAplikaciaWin.VolajTlacak(Me, 41, Nothing)
    End Sub

End Class
End Namespace
