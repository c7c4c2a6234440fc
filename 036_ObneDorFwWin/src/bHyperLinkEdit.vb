' Hyperlink editor that, outside design mode, moves focus on Enter and colours its focused
' background from the skin. It also hooks the shared default tooltip controller so that tooltips
' show the field's name through ToolTipHelper.
Imports System.ComponentModel
Imports System.Drawing
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<ToolboxBitmap(GetType(DevExpress.XtraEditors.HyperLinkEdit)), ToolboxItem(True)> Public Class bHyperLinkEdit
    Inherits DevExpress.XtraEditors.HyperLinkEdit

    Private defController As DevExpress.Utils.ToolTipController

    Public Sub New()
        ' Nothing is hooked in the designer, so Page_Disposed then finds defController Nothing and
        ' skips the removal.
        If Systemove.IsDesignMode Then Exit Sub

        EnterMoveNextControl = True

        defController = DevExpress.Utils.ToolTipController.DefaultController
        Dim this As New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = this
        ' The handler sits on the application-wide default controller, so it is removed on
        ' Disposed below; otherwise that controller would keep this editor referenced.
        AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

End Class
