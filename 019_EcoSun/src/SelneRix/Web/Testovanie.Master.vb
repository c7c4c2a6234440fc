' Gates every page that uses this master behind a login. An anonymous visitor is told they are not
' signed in, GridTestovanie.aspx is stored as the page to return to after login, and the visitor
' is sent to Login.aspx. A signed-in user sees their login name. The label's tooltip shows the
' version and timestamp of this application's DLL in bin.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Web.ASPxClasses
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports DevExpress.Web

Namespace SelneRix.Web
Public Class Testovanie
    Inherits System.Web.UI.MasterPage

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' prihlaseny uzivatel
        If Not SessionSelneRix.Aktualna.UzivatelWeb.JePrihlaseny Then
            ASPxLabelPrihlasenyUzivatel.Text = "Používateľ: (neprihlásený)"
            SessionSelneRix.Aktualna.UzivatelWeb.UrlPoPrihlaseni = "~/Forms/GridTestovanie.aspx"
            ' During a DevExpress callback the client script consumes the response, so a plain
            ' Response.Redirect would not navigate; RedirectOnCallback tells the client to go to
            ' the login page instead.
            If Me.Page.IsCallback Then
                ' http://www.devexpress.com/Support/Center/Question/Details/Q350585/asppage-redirect-and-callbacks
                ' https://www.devexpress.com/Support/Center/Question/Details/Q150433
                ASPxWebControl.RedirectOnCallback("~/Forms/Login.aspx")
            Else
                ' Response.Redirect ends the response by default, so the tooltip line below is not
                ' reached for anonymous visitors on normal requests.
                Response.Redirect("~/Forms/Login.aspx")
            End If
        Else
            ASPxLabelPrihlasenyUzivatel.Text = String.Format("Používateľ: {0}", SessionSelneRix.Aktualna.UzivatelWeb.Uzivatel.LoginMeno)
        End If
        ' Both calls read the same file, ~/bin/<assembly name>.dll.
        ASPxLabelPrihlasenyUzivatel.ToolTip = String.Format("Verzia: {0} ({1})", Subory.ProgramVerzia(HttpContext.Current.Server.MapPath(String.Format("~/bin/{0}.dll", My.Application.Info.AssemblyName))), Subory.ProgramVerziaDatumCas(HttpContext.Current.Server.MapPath(String.Format("~/bin/{0}.dll", My.Application.Info.AssemblyName))))
    End Sub

End Class
End Namespace
