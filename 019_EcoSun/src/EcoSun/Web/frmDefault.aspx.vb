' Default page code-behind that applies the session skin as the page theme before initialization,
' then on load shows a demo label in demo sessions and a paragraph image when the session's
' Pravnik flag is set.
Namespace EcoSun.Web
Public Class frmDefault
    Inherits System.Web.UI.Page


    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


#Disable Warning BC42105 ' Function nenecha nič vrátiť
        If SessionEcoSun.Aktualna.Demo Then
            bASPxLabelDemo.Visible = True
        End If

        If SessionEcoSun.Aktualna.Pravnik Then
            bASPxImage2.Visible = True
            bASPxImage2.ImageUrl = "~/Images/paragraf.png"
        End If


#Enable Warning BC42105 ' Function nenecha nič vrátiť

    End Sub

    ''' <summary>
    ''' The theme must be set in PreInit, because ASP.NET rejects theme changes after that stage.
    ''' </summary>
    Private Sub frmDefault_PreInit(sender As Object, e As EventArgs) Handles Me.PreInit
        Me.Page.Theme = SessionEcoSun.Aktualna.Skin.SkinNazov
    End Sub

End Class
End Namespace
