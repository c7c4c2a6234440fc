Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class DetailSprava

    '''<summary>
    '''ucEditSprava control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditSprava As Global.EcoSun.Web.ucEdit
End Class
End Namespace
