' Turns toolbar clicks into events, so a host that subscribes to them does the actual work. On
' load it passes its own bar to the base class and applies the base-class shutdown. It then hides
' the refresh and delete buttons and sets the checkbox editor to False.
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRpDoklady
    Friend Event OnImportFromRP()
    Friend Event OnDocGenerate()
    Friend Event OnRemovePLU()
    Friend Event OnLenNenuloveCheckedChanged(ByVal LenNenulove As Boolean)
    Private Sub uPanelGridRpPolozky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyBase.PridajPolozkyNaHlavnyBar(Me.BarIOERP, 1)
        MyBase.VypniVsetko()
        Me.OpravaDisabled = True
        Me.BarButtonItemRefresh.Visibility = BarItemVisibility.Never
        Me.BarButtonItemVymaz.Visibility = BarItemVisibility.Never
        ' A Boolean False is used here, matching the Boolean parameter that
        ' OnLenNenuloveCheckedChanged carries.
        Me.BarEditItemLenNenulove.EditValue = False
    End Sub 'uPanelGridRpPolozky_Load
    Private Sub BarButtonItemFromRP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFromRP.ItemClick
        ' The event carries no arguments.
        RaiseEvent OnImportFromRP()

    End Sub
    Private Sub BarButtonItemGenerujDoklad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerujDoklad.ItemClick
        RaiseEvent OnDocGenerate()

    End Sub

End Class
End Namespace
