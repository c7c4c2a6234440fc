Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class GridPrevadzky
    
    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab
    
    '''<summary>
    '''GridPrevadzky1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridPrevadzky1 As Global.EcoSun.Web.ucGridPrevadzka
End Class
End Namespace
