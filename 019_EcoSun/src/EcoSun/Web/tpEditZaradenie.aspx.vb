' Declares a page class adding no members; behavior comes entirely from tpEdit.
Namespace EcoSun.Web
Public Class tpEditZaradenie
    Inherits tpEdit

End Class
End Namespace
