' A page built on tpEdit that adds no steps of its own.
Namespace EcoSun.Web
Public Class tpCentrum
  Inherits Global.EcoSun.Web.tpEdit

  Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
  End Sub

  Public Sub NastavKoho(ByVal koho As Integer)
  End Sub


End Class
End Namespace
