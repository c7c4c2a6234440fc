' Declares an edit page with no members of its own, so it relies entirely on what tpEdit provides.
Namespace EcoSun.Web
Public Class tpEditZdrojOsoby
    Inherits tpEdit

End Class
End Namespace
