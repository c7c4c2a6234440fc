' Master page with no code-behind logic; its load handler is empty.
Namespace EcoSun.Web
Public Class EditDetail
    Inherits System.Web.UI.MasterPage

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
