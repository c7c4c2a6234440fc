' Master page that checks the session and tailors the shared navigation bar for each page that
' uses it. On load it first sends external users to the testing grid. For users with data it then
' hides navigation items for each agenda they cannot access, and relabels items when the session's
' Pravnik flag is set. Users who are not logged in have their requested URL saved in the session,
' which StrankaUrl builds, before they are sent to the login form. It also fills the user label
' and its version tooltip, sets the nav bar font size and shows the demo marker.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Web.ASPxEditors
Imports System.Drawing
Imports ObneDor.Fw.Data
Imports DevExpress.Web.ASPxClasses
Imports System.Web.UI
Imports ObneDor.Fw.Base
Imports DevExpress.Web.ASPxNavBar
Imports System.Web.UI.WebControls

Namespace EcoSun.Web
Public Class EcoSun
    Inherits System.Web.UI.MasterPage

    ''' <summary>
    ''' Rebuilds the requested app-relative path with its query string, e.g. ~/Forms/GridCisla.aspx
    ''' with id=5 gives ~/Forms/GridCisla.aspx?id=5. An empty or missing query yields the bare path,
    ''' with no trailing question mark.
    ''' </summary>
    Private Function StrankaUrl() As String
        Dim StrPage As String
        Dim StrClient As String
        StrPage = Page.AppRelativeVirtualPath
        StrClient = Page.ClientQueryString
        If String.IsNullOrEmpty(StrClient) Then
            StrankaUrl = StrPage
        Else
            StrankaUrl = String.Format("{0}?{1}", StrPage, StrClient)
        End If

    End Function

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This check runs before anything else, so external users are redirected before the
        ' navigation bar is prepared. Exit Sub keeps the rest of the handler from running for
        ' them.
        If SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela = UzivatelWeb.eCyrezaUzivatel.Externy Then
            Response.Redirect("~/Forms/GridTestovanie.aspx")
            Exit Sub
        End If
        ' Permission-based hiding runs only when the application data holds a current user. Each
        ' agenda that reports CyrezaZadnyPristup for CyrezaAgenda hides its list item, and for
        ' some agendas also the related create or overview items.
        If Not IsNothing(SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel) Then
            ' Counts how many of the three project agendas are hidden, so that the shared
            ' new-project item can be hidden too.
            Dim iPocSkrytych As Integer = 0
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Organizacie", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Organizacie").Visible = False
                Me.ASPxNavBar1.Items.FindByName("NovaOrganizacia").Visible = False
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Prevadzky", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Prevadzky").Visible = False
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Osoby", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Osoby").Visible = False
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("ObchodnePripady", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("ObchProjekty").Visible = False
                iPocSkrytych += 1
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("ServisnePripady", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("ServProjekty").Visible = False
                iPocSkrytych += 1
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Projekty", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Projekty").Visible = False
                iPocSkrytych += 1
            End If
            ' Example: with no access to ObchodnePripady and Projekty but access to
            ' ServisnePripady, the count is 2 and NovyProjekt stays visible. Losing all three
            ' gives 3 and hides it.
            If iPocSkrytych > 2 Then
                Me.ASPxNavBar1.Items.FindByName("NovyProjekt").Visible = False
            End If


            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Ulohy", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Ulohy").Visible = False
                Me.ASPxNavBar1.Items.FindByName("NovaUloha").Visible = False
                Me.ASPxNavBar1.Items.FindByName("Centrum").Visible = False
                Me.ASPxNavBar1.Items.FindByName("Kalendar").Visible = False
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Spravy", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Spravy").Visible = False
                Me.ASPxNavBar1.Items.FindByName("NovaSprava").Visible = False
            End If
            If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Zariadenia", ObneDor.Fw.Data.eOpravnenieAgendaCo.CyrezaAgenda) = ObneDor.Fw.Data.eOpravnenieAgendaUzivatel.CyrezaZadnyPristup Then
                Me.ASPxNavBar1.Items.FindByName("Zariadenia").Visible = False
            End If
        End If
        ' This runs after the permission block. ObchProjekty and ServProjekty are hidden here
        ' regardless of permissions, but that does not change the NovyProjekt decision made above.
        If SessionEcoSun.Aktualna.Pravnik Then
            Me.ASPxNavBar1.Items.FindByName("Organizacie").Text = ObneDor.EcoSun.Data.Konstanty.STR_Klienti
            Me.ASPxNavBar1.Items.FindByName("Projekty").Text = ObneDor.EcoSun.Data.Konstanty.STR_Spisy
            Me.ASPxNavBar1.Items.FindByName("ObchProjekty").Visible = False
            Me.ASPxNavBar1.Items.FindByName("ServProjekty").Visible = False
            Me.ASPxNavBar1.Items.FindByName("NovyProjekt").Text = ObneDor.EcoSun.Data.Konstanty.STR_NovySpis
            Me.ASPxNavBar1.Items.FindByName("NovaOrganizacia").Text = ObneDor.EcoSun.Data.Konstanty.STR_NovyKlient
            Me.ASPxNavBar1.Items.FindByName("Osoby").Text = ObneDor.EcoSun.Data.Konstanty.STR_Kontakty
        End If

        Me.ASPxNavBar1.Items.FindByName("Testovanie").Visible = SessionEcoSun.Aktualna.AplikaciaData.SpolocneAppData.Cyreza
        ' For sessions that are not logged in, the current URL is stored first so the login form
        ' can return here. During a DevExpress callback a plain Response.Redirect cannot take
        ' effect, so RedirectOnCallback is used instead.
        If Not SessionEcoSun.Aktualna.UzivatelWeb.JePrihlaseny Then
            Me.ASPxLabelPrihlasenyUzivatel.Text = "Používateľ: (neprihlásený)"
            SessionEcoSun.Aktualna.UzivatelWeb.UrlPoPrihlaseni = StrankaUrl()
            If Me.Page.IsCallback = True Then
                ASPxWebControl.RedirectOnCallback("~/Forms/Login.aspx")
            Else
                Response.Redirect("~/Forms/Login.aspx")
            End If
        Else
            Me.ASPxLabelPrihlasenyUzivatel.Text = String.Format("Používateľ: {0}", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.LoginMeno)
        End If
        ' The tooltip shows the version and date-time that Subory reports for this application's
        ' assembly file under ~/bin, whose path is resolved with Server.MapPath.
        Me.ASPxLabelPrihlasenyUzivatel.ToolTip = String.Format("Verzia: {0} ({1})", Subory.ProgramVerzia(System.Web.HttpContext.Current.Server.MapPath(String.Format("~/bin/{0}.dll", My.Application.Info.AssemblyName))), Subory.ProgramVerziaDatumCas(System.Web.HttpContext.Current.Server.MapPath(String.Format("~/bin/{0}.dll", My.Application.Info.AssemblyName))))
        ' The font size comes from the session's skin for this particular nav bar.
        Me.ASPxNavBar1.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me.ASPxNavBar1)
        ' The demo label is only switched on here. When Demo is false, its visibility is left as
        ' it was.
        If SessionEcoSun.Aktualna.Demo Then
            Me.bASPxLabelDemo.Visible = True
        End If
    End Sub

End Class
End Namespace
