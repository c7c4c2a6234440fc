Namespace EcoSun.Web
Partial Public Class SunTitleEditPanel
    
    '''<summary>
    '''TitleMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents TitleMenu As Global.DevExpress.Web.ASPxMenu.ASPxMenu
End Class
End Namespace
