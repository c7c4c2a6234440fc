Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class a

    '''<summary>
    '''GridCentrum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridCentrum As Global.EcoSun.Web.ucGridCentrum

    '''<summary>
    '''hfMain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hfMain As Global.EcoSun.Web.bAspxHiddenFieldTab
End Class
End Namespace
