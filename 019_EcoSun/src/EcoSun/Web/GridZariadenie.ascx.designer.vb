Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridZariadenie

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''ucGridZariadenie1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucGridZariadenie1 As Global.EcoSun.Web.ucGridZariadenie
End Class
End Namespace
