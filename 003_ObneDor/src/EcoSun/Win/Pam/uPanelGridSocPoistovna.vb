' Grid panel that, outside design mode, adds its extra buttons and action items to the main bar
' and sets DropIdentityMap. One button opens an EditVyberOrganizacia window. Two others set a
' print option and direct printing, then call VolajTlacak with a fixed number.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridSocPoistovna
    Inherits uPanelGrid

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Returning early in design mode leaves the designer without the main-bar items and the
        ' flag.
        If Systemove.IsDesignMode Then Return

        PridajPolozkyNaHlavnyBar(BarButtonsExt, 2)
        PridajPolozkyNaHlavnyBar(BarActions, 11)
        DropIdentityMap = True

    End Sub


    Private Sub BarButtonItemVytvoritZOrganizacie_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemVytvoritZOrganizacie.ItemClick
        Dim oEdit = New EditVyberOrganizacia(oAplikaciaWin, Me)
        oEdit.Show()
    End Sub

    Private Sub BarButtonRegistracnyList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonRegistracnyList.ItemClick
        ' Both print handlers set these fields before calling VolajTlacak.
        defVolbaTlacak = 1120
        PriamaTlac = True

        oAplikaciaWin.VolajTlacak(Me, 21, Nothing)
    End Sub

    Private Sub BarButtonVykaz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVykaz.ItemClick
        defVolbaTlacak = 2110
        PriamaTlac = True

        oAplikaciaWin.VolajTlacak(Me, 36, Nothing)
    End Sub
End Class
End Namespace
