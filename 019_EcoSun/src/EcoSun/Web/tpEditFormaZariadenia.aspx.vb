' An edit page that relies entirely on the inherited tpEdit behaviour.
Namespace EcoSun.Web
Public Class tpEditFormaZariadenia
  Inherits Global.EcoSun.Web.tpEdit

End Class
End Namespace
