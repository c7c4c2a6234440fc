' An edit page built on tpEdit that binds XpoDataSourceStat to the edit control's unit of work in
' InitData.
Namespace EcoSun.Web
Public Class tpEditAdresa
  Inherits Global.EcoSun.Web.tpEdit

  Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
  End Sub

  Public Overrides Sub InitData()
    XpoDataSourceStat.Session = EditControl.uow
  End Sub

End Class
End Namespace
