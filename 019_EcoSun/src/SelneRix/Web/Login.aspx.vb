' Serves the login form and sets session flags when marker files exist in the site root. For local
' requests, the machine name picks an account to sign in automatically. Otherwise the button
' submits the typed name and password. Both paths go through Prihlas, which redirects only when
' sign-in succeeds.
Imports SelneRix.Web
Imports DevExpress.Web
Namespace SelneRix.Web

Public Class frmLogin
    Inherits System.Web.UI.Page

    Private Sub Prihlas( ByVal Uzivatel As String , ByVal Heslo As String )
      Dim LoginUrl As String = "~/default.aspx"
      ' On failure nothing happens and the form shows again. The skin loads before the redirect so
      ' that the next page's PreInit can read its theme.
      If SessionSelneRix.Aktualna.UzivatelWeb.Prihlasit(Uzivatel , Heslo ) Then

        If Not String.IsNullOrEmpty(SessionSelneRix.Aktualna.UzivatelWeb.UrlPoPrihlaseni)  Then LoginUrl=SessionSelneRix.Aktualna.UzivatelWeb.UrlPoPrihlaseni 

            SessionSelneRix.Aktualna.Skin.Nacitaj
        Response.Redirect(LoginUrl)
      End If
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      If My.Computer.FileSystem.FileExists(System.Web.HttpContext.Current.Server.MapPath("~/pravnik.dat")) Then SessionSelneRix.Aktualna.Pravnik=True
      If My.Computer.FileSystem.FileExists(System.Web.HttpContext.Current.Server.MapPath("~/demo.dat")) Then SessionSelneRix.Aktualna.Demo=True : ASPxLabelDemo.Visible=true
      ' Only local requests try automatic sign-in. A machine name not listed here falls through to
      ' the form.
      If Not Request.IsLocal Then Exit Sub
      Select Case My.Computer.Name.ToLower
        Case "dev-ws1"
          Prihlas( "vyvojar1","PASSWORD_PLACEHOLDER" )
        Case "dev-ws2" 
          Exit Sub
        Case "dev-ws3"
          Prihlas( "vyvojar2","PASSWORD_PLACEHOLDER" )
        Case "dev-ws4"
          Prihlas( "vyvojar3","" )
        Case "dev-ws5"
          Prihlas( "vyvojar3","" )
        case "dev-ws6"
          Prihlas( "vyvojar4","PASSWORD_PLACEHOLDER" )
      End Select
    End Sub

    Protected Sub ASPxButtonPrihlasit_Click(sender As Object, e As EventArgs) Handles ASPxButtonPrihlasit.Click
      Prihlas( ASPxTextBoxLoginMeno.Text,ASPxTextBoxHeslo.Text )
    End Sub

    Private Sub frmLogin_PreInit(sender As Object, e As System.EventArgs) Handles Me.PreInit
      Page.Theme = "DevEx"
    End Sub

End Class
End Namespace
