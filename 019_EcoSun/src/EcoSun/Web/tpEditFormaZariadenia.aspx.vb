Namespace EcoSun.Web
Public Class tpEditFormaZariadenia
  Inherits EcoSun.Web.tpEdit

End Class
End Namespace
