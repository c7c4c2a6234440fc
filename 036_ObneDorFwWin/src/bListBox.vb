''' <summary>
''' A list box that attaches the shared default tooltip controller and an empty SuperToolTip, and on
''' each GetActiveObjectInfo request from that controller calls ToolTipHelper.ZobrazNazovPola with
''' itself. The controller is shared by every instance, so each one removes its handler when
''' disposed. KeyDown is passed, together with NoUpAndDown, to SpolFun.ModifyUpDown.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraEditors.ListBoxControl)), System.ComponentModel.ToolboxItem(True)> Public Class bListBox
    Inherits DevExpress.XtraEditors.ListBoxControl
    Dim defController As DevExpress.Utils.ToolTipController
    Property NoUpAndDown As Boolean = False

    Public Sub New()
        defController = DevExpress.Utils.ToolTipController.DefaultController
        Dim SuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = SuperTip1
        AddHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
    End Sub
    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
    End Sub
    Private Sub lToolTipController_BeforeShow(sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub Page_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
        End If
    End Sub
End Class
