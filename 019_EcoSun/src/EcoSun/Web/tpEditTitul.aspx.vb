' Edit page that inherits all of its behavior from tpEdit unchanged and adds nothing.
Namespace EcoSun.Web
Public Class tpEditTitul
    Inherits tpEdit
End Class
End Namespace
