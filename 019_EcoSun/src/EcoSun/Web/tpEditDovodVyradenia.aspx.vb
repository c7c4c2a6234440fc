' An edit page that inherits everything from tpEdit without changes.
Namespace EcoSun.Web
Public Class tpEditDovodVyradenia
  Inherits Global.EcoSun.Web.tpEdit

End Class
End Namespace
