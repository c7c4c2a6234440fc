Namespace EcoSun.Web
Public Class tpEditDolezitostKontaktu
  Inherits EcoSun.Web.tpEdit

End Class
End Namespace
