' Lets the user pick a responsible tUzivatel from the given unit of work and returns it in
' Zodpovedny, accepting OK only once one is chosen.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class ZadatZodpovedneho
    Public Property Zodpovedny As tUzivatel
    Sub New(uow As UnitOfWorkEcoSun)
        InitializeComponent()
        ' The lookup lists users by LoginMeno and names Zodpovedny on this form as its binding
        ' target.
        SpolFun.BindXpoLookupView(BLookUpEditZodpovedny, "LoginMeno", DataSpolFun.GetView(Of tUzivatel)(uow, Nothing, Nothing), "Zodpovedny", New String() {"LoginMeno"}, Me, 0, -1, "EditValueObject")
    End Sub
    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        If Zodpovedny Is Nothing Then
            Info.Vystraha("Zodpovedná osoba musí byť vybratá!")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' No DialogResult is set, so a modal caller sees Cancel.
    ''' </summary>
    Private Sub SimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles SimpleButtonZrus.Click
        Me.Close()
    End Sub
End Class
End Namespace
