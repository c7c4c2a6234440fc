Namespace EcoSun.Web
Partial Public Class ucEditMenuControl

    '''<summary>
    '''editFormMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents editFormMenu As Global.DevExpress.Web.ASPxMenu.ASPxMenu
End Class
End Namespace
