Namespace EcoSun.Web
Partial Public Class ucGridOrganizacia

    '''<summary>
    '''GridViewEcoSun1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents GridViewEcoSun1 As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
