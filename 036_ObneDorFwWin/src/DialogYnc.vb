' A modal Yes/No/Cancel dialog: ShowDialog puts the title and two text lines on the form, gives
' focus to the cancel button, and shows the form modally. Each button sets the matching
' DialogResult and closes the form, and that result is returned to the caller.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports System.Windows.Forms

Public Class DialogYnc
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnAno_Click(sender As System.Object, e As System.EventArgs) Handles btnAno.Click
        DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNie_Click(sender As System.Object, e As System.EventArgs) Handles btnNie.Click
        DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnStorno_Click(sender As System.Object, e As System.EventArgs) Handles btnStorno.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public Function ShowDialog(Title As String, Text1 As String, Optional Text2 As String = "") As DialogResult
        Me.Text = Title
        LabelControl1.Text = Text1
        LabelControl2.Text = Text2
        Me.ActiveControl = btnStorno
        Try
            MyBase.ShowDialog()
        Catch ex As Exception
            ' If showing the form throws, the result becomes Cancel, so a failed display never
            ' reads as Yes or No.
            Me.DialogResult = DialogResult.Cancel
        End Try
        Return Me.DialogResult
    End Function

    Private Sub Frm_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            ' Closing here without setting DialogResult makes WinForms report Cancel for the modal
            ' form.
            Me.Close()
        End If
    End Sub

End Class
