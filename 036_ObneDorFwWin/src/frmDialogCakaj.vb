''' <summary>
''' The "please wait" window of Info.Cakaj: a small borderless window with one text line. While PovolitClose is
''' False it refuses to close, so only Cakaj(False) takes it away.
''' </summary>
Public Class frmDialogCakaj
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents lblText As DevExpress.XtraEditors.LabelControl
    Public Property PovolitClose As Boolean = True

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedSingle
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        ClientSize = New Size(300, 60)
        lblText = New DevExpress.XtraEditors.LabelControl With {.AutoSize = False, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Controls.Add(lblText)
    End Sub

    ''' <summary>Shows the window without taking the focus from the caller.</summary>
    Public Sub ShowWithoutActivate()
        If Not Visible Then Show()
        Refresh()
    End Sub

    Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub frmDialogCakaj_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not PovolitClose AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub
End Class
