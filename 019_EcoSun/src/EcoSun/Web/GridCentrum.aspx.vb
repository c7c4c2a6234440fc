' Calls NastavDataSource on the GridCentrum control when the page initializes.
Namespace EcoSun.Web
Public Class a
    Inherits bAspPageGrid

    Private Sub frmDefault_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        GridCentrum.NastavDataSource()
    End Sub

End Class
End Namespace
