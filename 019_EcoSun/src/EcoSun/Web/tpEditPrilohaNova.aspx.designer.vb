Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditPrilohaNova

    '''<summary>
    '''editFormMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents editFormMenu As Global.DevExpress.Web.ASPxMenu.ASPxMenu

    '''<summary>
    '''BASPxUploadControlPriloha control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxUploadControlPriloha As Global.EcoSun.Web.bASPxUploadControl
End Class
End Namespace
