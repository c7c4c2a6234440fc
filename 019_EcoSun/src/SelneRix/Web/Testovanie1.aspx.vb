' Page code-behind whose Page_Load is empty, so the page renders only its markup.
Namespace SelneRix.Web
Public Class Testovanie1
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

End Class
End Namespace
