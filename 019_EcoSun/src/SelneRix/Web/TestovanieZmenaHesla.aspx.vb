' Changes the signed-in user's password from the current password and two entries of the new one.
Imports ObneDor.Fw.Data

Namespace SelneRix.Web
Public Class TestovanieZmenaHesla
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub bASPxButtonUlozit_Click(sender As Object, e As EventArgs) Handles bASPxButtonUlozit.Click
        Dim ChybaText As String = ""

        ' ZmenaHesla decides the outcome, which sets the label colour: black on success, red on
        ' failure.
        If SessionSelneRix.Aktualna.UzivatelWeb.ZmenaHesla(bASPxTextBoxPovodne.Text, bASPxTextBoxNove1.Text, bASPxTextBoxNove2.Text, ChybaText) Then
            bASPxLabelVysledok.ForeColor = System.Drawing.Color.Black
        Else
            bASPxLabelVysledok.ForeColor = System.Drawing.Color.Red
        End If
        ' The message is shown in both outcomes. It is whatever ZmenaHesla left in ChybaText, and
        ' stays empty if it set nothing.
        bASPxLabelVysledok.Text = ChybaText
        bASPxLabelVysledok.Visible = True
    End Sub

End Class
End Namespace
