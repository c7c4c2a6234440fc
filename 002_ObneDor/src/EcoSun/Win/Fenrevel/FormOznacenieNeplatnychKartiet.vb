' Shows a dialog with two check boxes preset to checked, and reports OK or Cancel through
' DialogResult when either button closes it.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormOznacenieNeplatnychKartiet
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(in_aplikaciaData As AplikaciaDataEcosun)

        Me.AplikaciaData = in_aplikaciaData

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BCheckEditAjKatalogKarty.Checked = True
        BCheckEditZrusitPriznakyX.Checked = True
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' A caller using ShowDialog receives OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
