' Calls NastavDataSource on ucGridCislo1 when the page initializes, ahead of load.
Namespace EcoSun.Web
Public Class GridCisla
    Inherits bAspPageGrid

    Private Sub frmDefault_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        Me.ucGridCislo1.NastavDataSource()
    End Sub

End Class
End Namespace
