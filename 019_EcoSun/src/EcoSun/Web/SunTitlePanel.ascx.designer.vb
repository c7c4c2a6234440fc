Namespace EcoSun.Web
Partial Public Class SunTitlePanel

    '''<summary>
    '''TitleMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TitleMenu As Global.DevExpress.Web.ASPxMenu.ASPxMenu
End Class
End Namespace
