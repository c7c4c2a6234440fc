Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditFormaZariadenia

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''ASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox1 As Global.EcoSun.Web.bASPxTextBox
End Class
End Namespace
