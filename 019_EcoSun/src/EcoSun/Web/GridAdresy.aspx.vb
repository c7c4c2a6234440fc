' Calls NastavDataSource on the GridAdresy1 control when the page initializes.
Namespace EcoSun.Web
Public Class GridAdresy
    Inherits bAspPageGrid


Private Sub frmDefault_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
    GridAdresy1.NastavDataSource()
End Sub

End Class
End Namespace
