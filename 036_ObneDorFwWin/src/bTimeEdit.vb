' A time editor that, outside design mode, moves to the next control on Enter, colours its focused
' background and shows a field-name tooltip. The tooltip comes from a handler on the shared
' default ToolTipController, which is removed on Disposed. A cancelled popup rejects its value and
' sets NoEscape on an enclosing _frmEditDetail. Losing focus clears that flag again.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.TimeEdit)), ComponentModel.ToolboxItem(True)>
Public Class bTimeEdit
    Inherits DevExpress.XtraEditors.TimeEdit


    Private defController As ToolTipController


    Public Sub New()
        ' In design mode the editor keeps its stock settings and subscribes to nothing.
        If Systemove.IsDesignMode = False Then

            EnterMoveNextControl = True
            'popisok
            '-------
            defController = ToolTipController.DefaultController
            Dim lSuperTip As New SuperToolTip()

            Me.ToolTipController = defController
            SuperTip = lSuperTip

            ' The controller is shared by all controls, so this handler must be removed in
            ' Page_Disposed.
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            'priradenie farby, ak prvok obdrzi fokus
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub bTimeEdit_CloseUp(sender As Object, e As CloseUpEventArgs) Handles Me.CloseUp
        ' On Cancel the popup value is discarded; NoEscape then stays True until LostFocus resets
        ' it.
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim lForma As System.Windows.Forms.Form
            lForma = Me.FindForm

            If Not IsNothing(lForma) AndAlso TypeOf lForma Is _frmEditDetail Then
                CType(lForma, _frmEditDetail).NoEscape = True
            End If
        End If
    End Sub

    Private Sub bTimeEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim lForma As System.Windows.Forms.Form

        lForma = Me.FindForm

        If Not IsNothing(lForma) AndAlso TypeOf lForma Is _frmEditDetail Then
            CType(lForma, _frmEditDetail).NoEscape = False
        End If
    End Sub


    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
    End Sub
End Class
