Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridOrganizacie

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''GridOrganizacia1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridOrganizacia1 As Global.EcoSun.Web.ucGridOrganizacia
End Class
End Namespace
