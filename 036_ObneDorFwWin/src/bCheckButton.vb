' Check button that uses the shared default tooltip controller and lets ToolTipHelper fill its
' tooltip whenever that controller asks for active object info. The handler is removed on disposal
' so the shared controller stops calling into a disposed button. Enter becomes a Tab keystroke
' unless EnterMoveNextControl is False.
Imports DevExpress.XtraEditors

<System.Drawing.ToolboxBitmap(GetType(CheckButton))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bCheckButton
    Inherits CheckButton
    Public Property EnterMoveNextControl() As Boolean = True
    Private defController As DevExpress.Utils.ToolTipController
    Public Sub New()
        ' The default controller is shared, so the handler added below runs for tooltip requests
        ' from any control using it, not only this one.
        defController = DevExpress.Utils.ToolTipController.DefaultController
        Dim superTip As New DevExpress.Utils.SuperToolTip()
        Me.ToolTipController = defController
        Me.SuperTip = superTip
        AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub


    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'prepis zachytavanie klávesov Enter a Escape
        Select Case keyData
            Case Keys.Enter
                If Me.EnterMoveNextControl Then
                    SendKeys.Send("{TAB}")
                    ' Returning True marks Enter as handled so the base class does not also
                    ' process it. Other keys fall through.
                    Return True
                End If

        End Select
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
