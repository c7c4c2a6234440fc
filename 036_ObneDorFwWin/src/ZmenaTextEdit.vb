''' <summary>
''' On load, gives BTextEditVstup the input focus so typing starts there.
''' </summary>
Public Class ZmenaTextEdit

    Private Sub frmZmenaTextEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BTextEditVstup.Select()

    End Sub

End Class
