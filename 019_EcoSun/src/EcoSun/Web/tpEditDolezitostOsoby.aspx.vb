' An edit page whose whole behaviour comes from the tpEdit base.
Namespace EcoSun.Web
Public Class tpEditDolezitostOsoby
  Inherits Global.EcoSun.Web.tpEdit

End Class
End Namespace
