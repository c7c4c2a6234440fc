' An edit page that takes all of its behaviour from tpEdit.
Namespace EcoSun.Web
Public Class tpEditDolezitostKontaktu
  Inherits Global.EcoSun.Web.tpEdit

End Class
End Namespace
