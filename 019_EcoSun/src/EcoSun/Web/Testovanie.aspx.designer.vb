Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class DetailTestovanie

    '''<summary>
    '''ucEditTestovanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditTestovanie As Global.EcoSun.Web.ucEdit
End Class
End Namespace
