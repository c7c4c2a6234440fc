Option Strict On
Option Explicit On

Namespace SelneRix.Web
Partial Public Class tpEditProjektPoznamka
    
    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.SelneRix.Web.ucEditMenuControl
    
    '''<summary>
    '''bASPxPageControlEdit1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxPageControlEdit1 As Global.SelneRix.Web.bASPxPageControlEdit
    
    '''<summary>
    '''ucHtmlEditor1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ucHtmlEditor1 As Global.SelneRix.Web.ucHtmlEditor
End Class
End Namespace
