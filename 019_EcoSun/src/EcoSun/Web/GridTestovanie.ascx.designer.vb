Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridTestovanie

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''GridTestovanie1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridTestovanie1 As Global.EcoSun.Web.ucGridTestovanie
End Class
End Namespace
