' User control with a title menu whose font size comes from the session skin. NastavNadpis sets
' the title text, enlarges and bolds it, turns it into a client-side script link and sets the icon
' image.
Imports DevExpress.Web.ASPxMenu
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
Public Class SunTitlePanel
    Inherits System.Web.UI.UserControl

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        
        If Systemove.IsDesignMode = False Then
            TitleMenu.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(TitleMenu)
        End If
    End Sub


    Public Sub NastavNadpis(ByVal Nadpis As String, ByVal iconLink As String)
        ' Both named items must exist in the menu markup, or the assignments that follow fail on
        ' Nothing.
        Dim miTitle As MenuItem = TitleMenu.Items.FindByName("miTitle")
        miTitle.Text = Nadpis
        miTitle.ItemStyle.Font.Size = FontUnit.Large
        miTitle.ItemStyle.Font.Bold = True
        ' Clicking runs OpenWindow with grid.cpEditPage in the browser, so the page needs both
        ' that function and a client object named grid.
        miTitle.NavigateUrl = "javascript:OpenWindow(grid.cpEditPage,0);"
        miTitle = TitleMenu.Items.FindByName("miIcon")
        miTitle.Image.Url = iconLink
    End Sub

End Class
End Namespace
