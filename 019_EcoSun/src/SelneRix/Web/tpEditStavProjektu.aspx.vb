Imports System.Web.UI
Imports System.Web.UI.WebControls


Namespace SelneRix.Web
Partial Public Class tpEditStavProjektu
    Inherits tpEdit

End Class
End Namespace
