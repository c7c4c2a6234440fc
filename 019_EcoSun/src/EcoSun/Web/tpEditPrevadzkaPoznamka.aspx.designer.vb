Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditPrevadzkaPoznamka

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''bASPxPageControlEdit1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxPageControlEdit1 As Global.EcoSun.Web.bASPxPageControlEdit

    '''<summary>
    '''ucHtmlEditor1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucHtmlEditor1 As Global.EcoSun.Web.ucHtmlEditor
End Class
End Namespace
