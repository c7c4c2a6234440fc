' Login page code-behind that URL-encodes the incoming ReturnUrl query value and passes it on to
' the registration link.
Imports System.Web

Namespace EcoSun.Web
Partial Public Class Login
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RegisterHyperLink.NavigateUrl = "Register.aspx?ReturnUrl=" & HttpUtility.UrlEncode(Request.QueryString("ReturnUrl"))
    End Sub

End Class
End Namespace
