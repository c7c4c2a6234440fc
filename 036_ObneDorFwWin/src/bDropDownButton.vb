' Drop-down button that joins the process-wide default tooltip controller and carries an empty
' SuperToolTip. When the controller asks for active-object info, the button passes itself to
' ToolTipHelper.ZobrazNazovPola. Unlike bDateEdit, this wiring also runs in design mode.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.Native
Imports ObneDor.Fw.Base.Localizer
<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.DropDownButton)), System.ComponentModel.ToolboxItem(True)>
Public Class bDropDownButton
    Inherits DevExpress.XtraEditors.DropDownButton

    Private defController As DevExpress.Utils.ToolTipController

    Public Sub New()
        MyBase.New()

        Me.defController = DevExpress.Utils.ToolTipController.DefaultController


        ' Vytvorenie ToolTipController a SuperTip
        Dim mSuperTip = New DevExpress.Utils.SuperToolTip()
        Me.ToolTipController = defController
        Me.SuperTip = mSuperTip

        ' The shared controller holds this subscription, so the Disposed handler removes it to
        ' stop the controller from calling into, or holding, a disposed button.
        AddHandler Me.defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

    End Sub
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then
            Exit Sub
        End If
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(Me.defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

End Class
