Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridProjekty

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''GridProjekt1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridProjekt1 As Global.EcoSun.Web.ucGridProjekt
End Class
End Namespace
