' A spin editor that, at run time, moves on Enter, colors its focused background from the skin,
' shows field-name tooltips, and selects all its text when focused. NoUpAndDown is forced to True
' in OnCreateControl, so any value set before the control is created is overwritten. KeyDown then
' passes the flag to SpolFun.ModifyUpDown. NastavDesatinneMiesta switches the editor to a numeric
' mask with a given number of decimals.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraEditors.SpinEdit)), System.ComponentModel.ToolboxItem(True)> Public Class bSpinEdit
    Inherits DevExpress.XtraEditors.SpinEdit
    Dim defController As ToolTipController
    Dim isGetFocus As Boolean = False

    Public Sub New()
        ' In design mode all setup is skipped, including the tooltip subscription. defController
        ' then stays Nothing, so the Disposed handler skips RemoveHandler.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
        Else
            Me.EnterMoveNextControl = True
            defController = ToolTipController.DefaultController
            Dim SuperTip1 As New SuperToolTip
            Me.ToolTipController = defController
            Me.SuperTip = SuperTip1
            AddHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        Me.SelectAll()
        ' A mouse click that gives focus would place the caret on mouse up and lose this
        ' selection. The flag lets the first MouseUp after focus select everything again.
        isGetFocus = True
    End Sub
    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If isGetFocus Then
            Me.SelectAll()
            ' Clearing the flag means later clicks in an already focused editor place the caret
            ' normally.
            isGetFocus = False
        End If
    End Sub

    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property
    Dim _NoUpAndDown As Boolean = False
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Runs once the control is created and overrides whatever the property held before.
        _NoUpAndDown = True
    End Sub
    Private Sub lToolTipController_BeforeShow(sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    ''' <summary>
    ''' The default controller is shared, so the handler must be removed here or the controller
    ''' keeps calling into a disposed editor.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf Me.lToolTipController_BeforeShow
        End If
    End Sub
    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
    End Sub
    ''' <summary>
    ''' For example, 2 gives the mask "n2", a number with two decimal places, which is also used as
    ''' the display format.
    ''' </summary>
    Public Sub NastavDesatinneMiesta(ByVal PocetDesatinnychMiest As Integer)
        Me.Properties.Mask.EditMask = String.Format("n{0}", PocetDesatinnychMiest)
        Me.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

End Class
