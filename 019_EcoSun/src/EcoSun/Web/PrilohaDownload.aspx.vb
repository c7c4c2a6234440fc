' Page that edits tPriloha records and derives directly from System.Web.UI.Page rather than
' bAspPageDetail.
Namespace EcoSun.Web
Partial Public Class DetailPrilohaDownload
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' On PredInit, it selects the tpEditPrilohaDownload template for the same table used by the
    ''' Priloha page.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditPrilohaDownload.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tPriloha)
        ucEditControl.EditTemplate = GetType(tpEditPrilohaDownload)

    End Sub

End Class
End Namespace
