' Code-behind for the password change confirmation page; its Load handler is empty.
Namespace EcoSun.Web
Partial Public Class ChangePasswordSuccess
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
