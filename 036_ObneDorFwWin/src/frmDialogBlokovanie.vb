''' <summary>
''' Modal dialog whose buttons close it with distinct DialogResult values (Retry, OK, Cancel, Yes or
''' Ignore) for the caller to act on. While the retry button has focus a timer runs, and its tick
''' closes the dialog with Retry automatically; leaving the button stops the timer.
''' </summary>
Public Class frmDialogBlokovanie


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Opakovat()
        ' The timer is stopped first so that a pending tick cannot call Opakovat again while the
        ' form closes.
        timOpakovat.Stop()
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub


    Private Sub cmdOpakovat_Click(sender As Object, e As EventArgs) Handles cmdOpakovat.Click
        Opakovat()
    End Sub

    Private Sub cmdSprava_Click(sender As Object, e As EventArgs) Handles cmdSprava.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub timOpakovat_Tick(sender As Object, e As EventArgs) Handles timOpakovat.Tick
        Opakovat()
    End Sub

    Private Sub cmdOpakovat_Enter(sender As Object, e As EventArgs) Handles cmdOpakovat.Enter
        ' Focusing the retry button starts the countdown to an automatic retry.
        timOpakovat.Start()
    End Sub
    Private Sub cmdOpakovat_Leave(sender As Object, e As EventArgs) Handles cmdOpakovat.Leave
        timOpakovat.Stop()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonIgnore.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.Close()
    End Sub
End Class
