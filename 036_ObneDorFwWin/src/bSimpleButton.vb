' A button with three additions. Enter can move focus to the next control by sending Tab. A custom
' painter can draw the disabled state as if enabled. SpravAnimaciu briefly flashes the background
' color. MyButtonPainter, declared below, is the painter that CreatePainter returns, and the
' button's PaintDisabledAsEnabled property is forwarded to it. SetImageGrant, SetImageDeny and
' SetImageNone swap the button image between two resources and none.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo

<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraEditors.SimpleButton)), System.ComponentModel.ToolboxItem(True)> Public Class bSimpleButton
    Inherits DevExpress.XtraEditors.SimpleButton
    Implements IEnterKlaves

#Region "IEnterKlav"
    Property EnterMoveNextControl As Boolean = False
#End Region

    Public Sub New()
        MyBase.New()
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' With EnterMoveNextControl on, Enter becomes a Tab keystroke through SendKeys and is reported
    ''' as handled, so the base class never sees it. Every other key, and Enter when the option is
    ''' off, goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                If EnterMoveNextControl Then
                    SendKeys.Send("{TAB}")
                    Return True
                End If
            Case Else
        End Select
        Return MyBase.ProcessDialogKey(keyData)
    End Function
    Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
    Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex

#Region "Zmena vzhľadu, aby sa nemenil pri disabled a ináč presnejšie pri MouseOver"
    ''' <summary>
    ''' The created painter is kept in a field so that PaintDisabledAsEnabled can reach it later.
    ''' The property setter writes through this field, so it relies on CreatePainter having already
    ''' run.
    ''' </summary>
    Protected Overrides Function CreatePainter() As BaseControlPainter
        ButtonPainterDisabled = New MyButtonPainter
        Return ButtonPainterDisabled
    End Function

    Public Property PaintDisabledAsEnabled As Boolean
        Get
            Return _paintDisabledAsEnabled
        End Get
        Set(value As Boolean)
            _paintDisabledAsEnabled = value
            ButtonPainterDisabled.PaintDisabledAsEnabled = _paintDisabledAsEnabled
        End Set
    End Property
    Private _paintDisabledAsEnabled As Boolean = False
    Private ButtonPainterDisabled As MyButtonPainter
#End Region


    Public Sub SetImageGrant()
        Image = My.Resources.Action_Grant
    End Sub
    Public Sub SetImageDeny()
        Image = My.Resources.Action_Deny
    End Sub
    Public Sub SetImageNone()
        Image = Nothing
    End Sub
    ''' <summary>
    ''' A farba of Nothing (Color.Empty) means LightGoldenrodYellow, and a trvanieMS of 0 returns
    ''' before anything changes. Otherwise the color is applied and a one-shot timer restores it.
    ''' With the default of 300, the button stays highlighted for about 300 ms, then the tick stops
    ''' and disposes the timer and restores the saved BackColor and UseBackColor.
    ''' </summary>
    Public Sub SpravAnimaciu(Optional ByVal farba As Color = Nothing, Optional ByVal trvanieMS As Integer = 300)
        ' These values are captured before any change so that the tick handler can put back
        ' exactly what was there.
        Dim oldBackColor As Color = Me.Appearance.BackColor
        Dim oldUseBackColor As Boolean = Me.Appearance.Options.UseBackColor
        If farba = Nothing Then
            farba = Color.LightGoldenrodYellow
        End If
        If trvanieMS = 0 Then
            Exit Sub
        End If

        Me.Appearance.BackColor = farba
        Me.Appearance.Options.UseBackColor = True

        Dim timer1 As New Timer With {.Interval = trvanieMS}
        AddHandler timer1.Tick,
                  Sub()
                      timer1.[Stop]()
                      timer1.Dispose()
                      Me.Appearance.BackColor = oldBackColor
                      Me.Appearance.Options.UseBackColor = oldUseBackColor
                  End Sub
        timer1.Start()
    End Sub
End Class
Public Class MyButtonPainter
    Inherits BaseButtonPainter
    Public PaintDisabledAsEnabled As Boolean = False
    ''' <summary>
    ''' When PaintDisabledAsEnabled is set, a Disabled button state is rewritten to Normal in the
    ''' view info before the base draws, so the button looks enabled. Hot, pressed and normal states
    ''' pass through unchanged.
    ''' </summary>
    Public Overrides Sub Draw(ByVal info As ControlGraphicsInfoArgs)
        Dim vi As SimpleButtonViewInfo = TryCast(info.ViewInfo, SimpleButtonViewInfo)
        Select Case PaintDisabledAsEnabled
            Case True
                Select Case vi.ButtonInfo.State
                    Case DevExpress.Utils.Drawing.ObjectState.Disabled
                        vi.ButtonInfo.State = DevExpress.Utils.Drawing.ObjectState.Normal
                End Select
        End Select
        MyBase.Draw(info)
    End Sub

End Class
