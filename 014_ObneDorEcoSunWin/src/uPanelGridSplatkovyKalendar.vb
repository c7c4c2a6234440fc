' Adds a button to the panel's main bar that calls VybavSplatkovyKalendar on the parent tSaldo.
Imports ObneDor.Fw.Win

Public Class uPanelGridSplatkovyKalendar

  Private Sub uPanelGridSplatkovyKalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
    ' The button is placed at position 5 of BarHlavny and forced visible.
    Me.BarHlavny.ItemLinks.Insert(5, BarButtonItemPrepSplatene)
    BarButtonItemPrepSplatene.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
  End Sub

  Private Sub BarButtonItemPrepSplatene_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepSplatene.ItemClick
    ' Clicks do nothing unless the panel's parent is a tSaldo.
    If Me.ParentObject IsNot Nothing AndAlso TypeOf Me.ParentObject Is Data.tSaldo Then
      CType(Me.ParentObject, Data.tSaldo).VybavSplatkovyKalendar()
    End If
  End Sub
End Class
