''' <summary>
''' Shows a dialog that cannot be closed until the caller sets PovolitClose to True, because
''' FormClosing cancels every other close attempt; the constructor centres it over
''' AplikaciaWin.MainForm using half of each form's width and height.
''' </summary>
Public Class frmDialogProgress
    Inherits _frmDialog
    Public PovolitClose As Boolean = False

    Private Sub frmDialogCakaj_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not PovolitClose Then e.Cancel = True
    End Sub
    Public Sub New()
        Me.InitializeComponent()
        Me.Left = AplikaciaWin.MainForm.Left + Convert.ToInt32(AplikaciaWin.MainForm.Width / 2) - Convert.ToInt32(Me.Width / 2)
        Me.Top = AplikaciaWin.MainForm.Top + Convert.ToInt32(AplikaciaWin.MainForm.Height / 2) - Convert.ToInt32(Me.Height / 2)
    End Sub
End Class
