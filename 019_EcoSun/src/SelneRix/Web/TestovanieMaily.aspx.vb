' Lists users in a grid through an XPO data source. The page steps must run in order: PreInit
' applies the user's skin, Init attaches a fresh unit of work built from the session's application
' data to the data source, and Load binds the data source and then the grid.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxEditors
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports DevExpress.Web

Namespace SelneRix.Web
Public Class TestovanieMaily
    Inherits System.Web.UI.Page

    Private uow As UnitOfWorkSelneRix
    Private oAplikaciaData As AplikaciaData

    Private Sub TestovanieMaily_Init(sender As Object, e As EventArgs) Handles Me.Init
        ' pocas INIT je potrebne odviazat datove zdroje, inak sa data nacitaju k po Init, nakoniec !
        oAplikaciaData = SessionSelneRix.Aktualna.AplikaciaData
        ' A new unit of work is created for each request, so no data session is shared between
        ' postbacks.
        uow = New UnitOfWorkSelneRix(oAplikaciaData)

        XpoDataSourceUzivatel.Session = uow
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        XpoDataSourceUzivatel.DataBind()
        ASPxGridView1.DataBind()
    End Sub

    ''' <summary>
    ''' ASP.NET only accepts a change to Page.Theme during PreInit or earlier; setting it later
    ''' throws.
    ''' </summary>
    Private Sub TestovanieMaily_PreInit(sender As Object, e As EventArgs) Handles Me.PreInit
        ' pouzivatelsky skin z user.ini
        Me.Page.Theme = SessionSelneRix.Aktualna.Skin.SkinNazov
    End Sub
End Class
End Namespace
