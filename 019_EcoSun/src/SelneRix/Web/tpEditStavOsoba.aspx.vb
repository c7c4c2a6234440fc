Imports System.Web.UI
Imports System.Web.UI.WebControls


Namespace SelneRix.Web
Partial Public Class tpEditStavOsoba
    Inherits tpEdit

End Class
End Namespace
