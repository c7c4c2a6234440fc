Namespace EcoSun.Web
Partial Public Class ucGridPriloha

    '''<summary>
    '''GridViewEcoSunPriloha control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridViewEcoSunPriloha As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
