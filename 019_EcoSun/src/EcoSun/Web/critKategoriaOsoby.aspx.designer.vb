Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class DetailKategoriaOsoby1

    '''<summary>
    '''ucEditKategoriaOsoby1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaOsoby1 As Global.EcoSun.Web.ucEdit
End Class

Partial Public Class DetailKategoriaOsoby2

    '''<summary>
    '''ucEditKategoriaOsoby2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaOsoby2 As Global.EcoSun.Web.ucEdit
End Class

Partial Public Class DetailKategoriaOsoby3

    '''<summary>
    '''ucEditKategoriaOsoby3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaOsoby3 As Global.EcoSun.Web.ucEdit
End Class
End Namespace
