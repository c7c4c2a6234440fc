' A memo editor that shares the focus colour and tooltip hook of the other editors and passes
' every key press to SpolFun.ModifyUpDown with its NoUpAndDown flag. The tooltip handler is
' attached to the shared default controller in the constructor and removed on Disposed.
' OnCreateControl resets the flag to False.
Imports DevExpress.Utils

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.MemoEdit)), System.ComponentModel.ToolboxItem(True)> _
Public Class bMemoEdit
    Inherits DevExpress.XtraEditors.MemoEdit

    Dim defController As ToolTipController

    Private _NoUpAndDown As Boolean = False

    Public Sub New()
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        defController = DevExpress.Utils.ToolTipController.DefaultController

        Dim s As New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = s
        ' The shared default controller raises this event for every control using it, so the
        ' handler is removed in Page_Disposed.
        AddHandler defController.GetActiveObjectInfo, New DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)
        Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
        Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok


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

    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        SpolFun.ModifyUpDown(e, NoUpAndDown)
    End Sub

    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Resets the flag when the control is created, so a True value set before that point is
        ' overwritten.
        _NoUpAndDown = False
    End Sub

End Class
