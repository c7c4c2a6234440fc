' Registration code-behind that keeps ReturnUrl only if IsLocalUrl accepts it, then signs the new
' user in and redirects there, or to the site root.
Imports System.Web.Security

Namespace EcoSun.Web
Partial Public Class Register
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim returnUrl As String = Request.QueryString("ReturnUrl")
        If IsLocalUrl(returnUrl) Then
            RegisterUser.ContinueDestinationPageUrl = returnUrl
        End If
    End Sub

    Private Shared Function IsLocalUrl(ByVal url As String) As Boolean
        If String.IsNullOrEmpty(url) Then Return False
        ' Rejects backslashes, a leading '//' and surrounding whitespace, so '//host/x' or ' /a'
        ' return False.
        If url.Contains("\") OrElse url.StartsWith("//") OrElse url.Trim() <> url Then Return False
        Dim parsed As Uri = Nothing
        Return Uri.TryCreate(url, UriKind.Relative, parsed)
    End Function

    Protected Sub RegisterUser_CreatedUser(ByVal sender As Object, ByVal e As EventArgs) Handles RegisterUser.CreatedUser
        FormsAuthentication.SetAuthCookie(RegisterUser.UserName, False)

        ' Re-checked here because the property may hold a value that Page_Load did not set.
        Dim continueUrl As String = RegisterUser.ContinueDestinationPageUrl
        If Not IsLocalUrl(continueUrl) Then
            continueUrl = "~/"
        End If
        Response.Redirect(continueUrl)
    End Sub
End Class
End Namespace
