Namespace EcoSun.Web
Partial Public Class ucGridPrevadzka

    '''<summary>
    '''GridViewPanelPrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridViewPanelPrevadzka As Global.EcoSun.Web.ucGridViewPanel
End Class
End Namespace
