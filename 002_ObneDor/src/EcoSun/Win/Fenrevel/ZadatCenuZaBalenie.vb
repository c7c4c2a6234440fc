' A dialog for entering a price per package, which it converts to and from the unit price in the
' caller's editor: it shows the bound price multiplied by the item's packaging coefficient, and on
' OK writes the entered value divided by that coefficient back to the editor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Public Class ZadatCenuZaBalenie

    Private PoleCena As String
    Private EditPolForm As EditPol
    Private Editor As bCalcEditPC

    Public Sub New(lEditPolForm As EditPol, lEditor As bCalcEditPC)
        MyBase.new()

        InitializeComponent()

        EditPolForm = lEditPolForm
        Editor = lEditor
        ' The price field name is taken from the editor's first data binding, so the editor needs
        ' at least one binding.
        PoleCena = Editor.DataBindings.Item(0).BindingMemberInfo.BindingField

        If EditPolForm.EditPolozka.MJPV?.Typ = eTypMJ.MJ Then
            layCena.Text = "Cena za " & EditPolForm.EditPolozka.SkladKarta?.Katalog.MJ.Nazov
        Else
            layCena.Text = "Cena za " & EditPolForm.EditPolozka.MJPV?.MJ?.Nazov
        End If

        ' For example, a unit price of 2 with a coefficient of 6 shows 12.
        BCalcCena.EditValue = EditPolForm.EditPolozka.GetMemberValue(PoleCena) * EditPolForm.EditPolozka.KoeficientBaleniaMJ
        BCalcCena.NastavZaokruhlenie(EditPolForm.EditPolozka.ZaokruhlenieCien(), "")

    End Sub

    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        ' This reverses the constructor's multiplication, so entering 12 with a coefficient of 6
        ' stores 2.
        Editor.EditValue = BCalcCena.EditValue / EditPolForm.EditPolozka.KoeficientBaleniaMJ
        Close()
    End Sub

    Private Sub SimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles SimpleButtonZrus.Click
        Close()
    End Sub


End Class
End Namespace
