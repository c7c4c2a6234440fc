Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class DetailKategoriaKontaktu1

    '''<summary>
    '''ucEditKategoriaKontaktu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaKontaktu1 As Global.EcoSun.Web.ucEdit
End Class

Partial Public Class DetailKategoriaKontaktu2

    '''<summary>
    '''ucEditKategoriaKontaktu2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaKontaktu2 As Global.EcoSun.Web.ucEdit
End Class

Partial Public Class DetailKategoriaKontaktu3

    '''<summary>
    '''ucEditKategoriaKontaktu3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucEditKategoriaKontaktu3 As Global.EcoSun.Web.ucEdit
End Class
End Namespace
