' Web edit control that adds nothing to the behaviour inherited from tpEdit.
Namespace SelneRix.Web
Public Class tpEditKategoriaOsoby1
    Inherits tpEdit

End Class
End Namespace
