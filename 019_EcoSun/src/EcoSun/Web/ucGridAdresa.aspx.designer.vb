Namespace EcoSun.Web
Partial Public Class ucGridAdresa

    '''<summary>
    '''GridViewEcoSun1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridViewEcoSun1 As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
