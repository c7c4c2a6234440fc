' r6vyv: the handler of BSimpleButton7 (frmVyvojar.Designer.vb), which no file joined. Its name says nothing; the one
' developer test of this window that no button starts is the mail merge of all records (MailMergeMulti, frmVyvojar.2.vb,
' which takes its RTF template as a parameter), beside the buttons of the other mail-merge tests.
Partial Public Class frmVyvojar

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButton7.Click
        Using lOpenFileDialog As New OpenFileDialog()
            lOpenFileDialog.Filter = "RTF súbor (*.rtf)|*.rtf"
            If lOpenFileDialog.ShowDialog = DialogResult.OK Then
                MailMergeMulti(lOpenFileDialog.FileName)
            End If
        End Using
    End Sub
End Class
