Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridCisla

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''ucGridCislo1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucGridCislo1 As Global.EcoSun.Web.ucGridCislo
End Class
End Namespace
