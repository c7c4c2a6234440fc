' On Init, calls NastavDataSource on GridPriloha1, while PreInit, which runs first, may swap the
' master page for external users.
Namespace EcoSun.Web
Public Class GridPrilohy
    Inherits bAspPageGrid

    Private Sub frmDefault_Init(sender As Object, e As EventArgs) Handles Me.Init
        Me.GridPriloha1.NastavDataSource()
    End Sub

    ''' <summary>
    ''' MasterPageFile may only change in PreInit, and other user types keep the master page already
    ''' set.
    ''' </summary>
    Private Sub GridPrilohy_PreInit(sender As Object, e As EventArgs) Handles Me.PreInit

        If SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela = UzivatelWeb.eCyrezaUzivatel.Externy Then

            'Uživateå je EXTERNY
            Me.MasterPageFile = "~/Forms/Testovanie.Master"

        End If

    End Sub
End Class
End Namespace
