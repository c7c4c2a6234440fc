Namespace EcoSun.Web
Public Class tpEditDovodVyradenia
  Inherits EcoSun.Web.tpEdit

End Class
End Namespace
