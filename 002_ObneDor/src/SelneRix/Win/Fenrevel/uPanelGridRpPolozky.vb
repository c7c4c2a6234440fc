' A grid panel that adds import, document-generation and PLU-removal buttons plus a non-zero-only
' toggle to the inherited main bar, and passes each user action on as an event. The owning form
' subscribes to these events and does the actual work.
Imports DevExpress.XtraBars

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridRpPolozky
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend Event OnImportFromRP()
    Friend Event OnDocGenerate()
    Friend Event OnRemovePLU()
    Friend Event OnLenNenuloveCheckedChanged(LenNenulove As Boolean)
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub uPanelGridRpPolozky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Merges the BarIOERP items into the inherited main bar before the base panel's own
        ' buttons are adjusted.
        PridajPolozkyNaHlavnyBar(BarIOERP, 1)
        VypniVsetko()
        OpravaDisabled = True
        ' Hides the base panel's refresh and delete buttons, leaving the actions this panel raises
        ' as events.
        Me.BarButtonItemRefresh.Visibility = BarItemVisibility.Never
        BarButtonItemVymaz.Visibility = BarItemVisibility.Never
        ' Starts with the filter off, so EditValue holds a Boolean before any CheckedChanged cast
        ' reads it.
        BarEditItemLenNenulove.EditValue = False
    End Sub
    Private Sub BarButtonItemFromRP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFromRP.ItemClick
        RaiseEvent OnImportFromRP()
    End Sub

    Private Sub BarButtonItemGenerujDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerujDoklad.ItemClick
        RaiseEvent OnDocGenerate()
    End Sub

    Private Sub BarButtonItemRemovePLU_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRemovePLU.ItemClick
        RaiseEvent OnRemovePLU()
    End Sub

    Private Sub RepositoryItemCheckEditLenNenulove_CheckedChanged(sender As Object, e As EventArgs) Handles RepositoryItemCheckEditLenNenulove.CheckedChanged
        ' Reads the state from the bar item rather than the sender, so EditValue must hold a
        ' Boolean here.
        RaiseEvent OnLenNenuloveCheckedChanged(DirectCast(BarEditItemLenNenulove.EditValue, Boolean))
    End Sub
End Class
End Namespace
