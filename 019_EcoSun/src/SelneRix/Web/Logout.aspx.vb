' Signs the user out on load. A timer tick later posts back and redirects to the login form, with
' the theme taken from the session skin.
Namespace SelneRix.Web
Public Class frmLogout
    Inherits System.Web.UI.Page

  Private Sub frmDefault_PreInit(sender As Object, e As System.EventArgs) Handles Me.PreInit
    Page.Theme = SessionSelneRix.Aktualna.Skin.SkinNazov
  End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      ' This also runs on the timer's postback, so sign-out repeats before the redirect.
      SessionSelneRix.Aktualna.UzivatelWeb.Odhlasit
    End Sub

    Protected Sub ASPxTimerPresmerovanie_Tick(sender As Object, e As EventArgs) Handles ASPxTimerPresmerovanie.Tick
      Response.Redirect("~/Forms/Login.aspx")
    End Sub
End Class
End Namespace
