' A form whose close button shuts it and which starts with that button focused.
Namespace EcoSun.Win.Pam
Public Class ViewPrijmy

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub ViewPrijmy_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Focus starts on the close button rather than on the first control in tab order.
        ActiveControl = BSimpleButtonKoniec
    End Sub

End Class
End Namespace
