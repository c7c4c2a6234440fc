' Builds a DevExpress popup menu of nine buttons, each carrying an integer code in its Tag. Every
' button's click is routed to one private handler, which re-raises it as ClickMenuTrov, so a
' listener subscribes once and tells the items apart by the clicked item's Tag. The click handlers
' are detached again when the menu is disposed.
Imports DevExpress.XtraBars
Public Class ButtonMenuTrovy
    Inherits DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' The original sender and ItemClickEventArgs are passed through unchanged, so a listener can
    ''' read e.Item.Tag.
    ''' </summary>
    Public Event ClickMenuTrov(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    Sub New(ByVal lbarManager1 As DevExpress.XtraBars.BarManager)
        MyBase.New(lbarManager1)
        ' The order of the ItemLinks.Add calls sets the order shown in the menu, and only this
        ' first item gets an icon.
        Dim lNewVariable As BarButtonItem = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_VycislenieTrov, 1)
        lNewVariable.Glyph = My.Resources.trovyspisu
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_NovyUkon, 22)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_ZapisatTarifnyUkon, 31)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_ZapisatHodinovyUkon, 32)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_ZapisatPausalnyUkon, 33)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_ZapisatCestu, 3)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_VydavokAdvokata, 4)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_VydavokKlienta, 5)
        Me.ItemLinks.Add(lNewVariable)
        lNewVariable = GetEditMenu(lbarManager1, My.Resources.Pro_EditVycisleniePravo_ZapisatZalohu, 34)
        Me.ItemLinks.Add(lNewVariable)
    End Sub

    Private Function GetEditMenu(ByVal lbarManager1 As DevExpress.XtraBars.BarManager, ByVal lNewVariable As String, ByVal newParam As Integer) As BarButtonItem
        Dim bItem As New BarButtonItem(lbarManager1, lNewVariable)
        ' Listeners rely on these codes (1, 22, 31, 32, 33, 3, 4, 5, 34), so changing one changes
        ' what a click means to them.
        bItem.Tag = newParam
        AddHandler bItem.ItemClick, AddressOf mymenu_Click
        Return bItem
    End Function

    Private Sub mymenu_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        RaiseEvent ClickMenuTrov(sender, e)
    End Sub

    Private Sub ButtonMenuTrovy_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim bil As BarItemLink
        ' Walks the links, which cover every item built in the constructor, to undo each
        ' AddHandler from GetEditMenu.
        For Each bil In Me.ItemLinks
            RemoveHandler bil.Item.ItemClick, AddressOf mymenu_Click
        Next
    End Sub
End Class
