' Lookup editor that reloads an XPO collection data source each time its dropdown is about to
' open, so the list shows current rows, and applies read-only colours when it is created.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

<ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit)), ToolboxItem(True)> Public Class bLookUpEdit
    Inherits bLookUpEditBase
    Public ReloadOnPopup As Boolean = True
    Public Sub New()
        AddHandler Properties.QueryPopUp, AddressOf BLookUp_Query_Popup
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        SpolFun.SetReadonlyColors(Me, False)
    End Sub


    Public Sub BLookUp_Query_Popup(sender As Object, e As System.ComponentModel.CancelEventArgs)
        ReloadDataSource()


    End Sub
    Public Sub BLookUp_Button_Click(sender As Object, e As ButtonPressedEventArgs)
        ReloadDataSource()

    End Sub


    Private Sub ReloadDataSource()
        ' Reloading is skipped when the editor is read-only or ReloadOnPopup is False; the
        ' non-short-circuit And evaluates both sides.
        If Not Properties.ReadOnly And ReloadOnPopup Then
            If Not IsNothing(Properties.DataSource) Then
                If TypeOf Properties.DataSource Is XPBaseCollection Then
                    ' Only an XPBaseCollection with loading enabled is reloaded; any other data
                    ' source is left as it is.
                    If DirectCast(Properties.DataSource, XPBaseCollection).LoadingEnabled Then DirectCast(Properties.DataSource, XPBaseCollection).Reload()
                End If
            End If
        End If
    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(Properties) Then
            ' Detaches the popup handler so that disposal leaves no subscription on Properties.
            RemoveHandler Properties.QueryPopUp, AddressOf BLookUp_Query_Popup
        End If
    End Sub

End Class
