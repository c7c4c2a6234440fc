Namespace EcoSun.Web
Partial Public Class ucGridOsoba

    '''<summary>
    '''GridViewEcoSunOsoba control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents GridViewEcoSunOsoba As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
