' Lets the user pick a tSklad from a lookup, kept in the Sklad property, and ends the dialog with
' OK only once one is chosen.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel

    Public Class ZadatSklad

        Public Sub New(ByVal uow As UnitOfWorkEcoSun)

            Me.InitializeComponent()

            BindXpoLookupView(BLookUpEditSklad, "Cislo", ObneDor.Fw.Data.DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing), "Sklad", New String() {"Cislo", "Nazov"}, Me, 0, -1, "EditValueObject")

        End Sub

        Public Property Sklad As tSklad

        Private Sub SimpleButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButtonOK.Click
            ' OK is refused while Sklad is unset, so a caller that gets DialogResult.OK can rely
            ' on Sklad not being Nothing.
            If Sklad Is Nothing Then
                Vystraha("Sklad musí byť vybraný")
                Exit Sub
            End If

            Me.DialogResult = DialogResult.OK
            Me.Close()

        End Sub

        ''' <summary>
        ''' Closing without setting DialogResult means the caller never sees OK here, whatever Sklad
        ''' holds.
        ''' </summary>
        Private Sub SimpleButtonZrus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButtonZrus.Click
            Me.Close()
        End Sub

    End Class

End Namespace
