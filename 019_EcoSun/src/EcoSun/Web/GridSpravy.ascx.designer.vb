Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridSpravy

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab

    '''<summary>
    '''ucGridSprava1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucGridSprava1 As Global.EcoSun.Web.ucGridSprava
End Class
End Namespace
