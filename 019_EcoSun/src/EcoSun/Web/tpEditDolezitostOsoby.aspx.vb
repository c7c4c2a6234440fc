Namespace EcoSun.Web
Public Class tpEditDolezitostOsoby
  Inherits EcoSun.Web.tpEdit

End Class
End Namespace
