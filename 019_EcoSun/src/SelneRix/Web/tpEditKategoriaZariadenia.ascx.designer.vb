Option Strict On
Option Explicit On


Namespace SelneRix.Web
Partial Public Class tpEditKategoriaZariadenia
    
    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.SelneRix.Web.ucEditMenuControl
    
    '''<summary>
    '''BASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox2 As Global.SelneRix.Web.bASPxTextBox
    
    '''<summary>
    '''BASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox1 As Global.SelneRix.Web.bASPxTextBox
End Class
End Namespace
