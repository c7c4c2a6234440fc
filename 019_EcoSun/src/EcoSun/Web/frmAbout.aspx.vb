' Code-behind for an about page whose load handler is empty, so only its markup renders.
Namespace EcoSun.Web
Public Class frmAbout
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
