Namespace EcoSun.Web
Partial Public Class ucGridTestovanie

    '''<summary>
    '''GridViewEcoSunTestovanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridViewEcoSunTestovanie As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
