' User control showing a title menu. Outside design mode, Load sizes the menu font from the
' session skin, and NastavNadpis fills in the title and icon items.
Imports DevExpress.Web.ASPxMenu
Imports ObneDor.Fw.Base
Namespace EcoSun.Web
Public Class SunTitleEditPanel
    Inherits System.Web.UI.UserControl

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
       
        If Systemove.IsDesignMode = False Then
            TitleMenu.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(TitleMenu)
        End If
    End Sub

    Public Sub NastavNadpis(ByVal Nadpis As String, ByVal iconLink As String)
        Dim miTitle As MenuItem = TitleMenu.Items.FindByName("miTitle")
        miTitle.Text = Nadpis
        ' An empty URL leaves the title as plain text. SunTitlePanel instead makes its title a
        ' link.
        miTitle.NavigateUrl = ""
        miTitle = TitleMenu.Items.FindByName("miIcon")
        miTitle.Image.Url = iconLink
    End Sub
End Class
End Namespace
