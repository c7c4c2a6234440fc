' On Init, calls NastavDataSource on GridPrevadzky1, ahead of the Load stage.
Namespace EcoSun.Web
Public Class GridPrevadzky
    Inherits bAspPageGrid

    Private Sub frmDefault_Init(sender As Object, e As EventArgs) Handles Me.Init
        Me.GridPrevadzky1.NastavDataSource()
    End Sub
End Class
End Namespace
