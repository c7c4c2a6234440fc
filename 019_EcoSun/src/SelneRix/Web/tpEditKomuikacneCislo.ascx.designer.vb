Option Strict On
Option Explicit On


Namespace SelneRix.Web
Partial Public Class tpEditKomunikacneCislo
    
    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.SelneRix.Web.ucEditMenuControl
    
    '''<summary>
    '''bASPxGridLookup1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup1 As Global.SelneRix.Web.bASPxGridLookup
    
    '''<summary>
    '''ASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox2 As Global.SelneRix.Web.bASPxTextBox
    
    '''<summary>
    '''BASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox2 As Global.SelneRix.Web.bASPxTextBox
    
    '''<summary>
    '''XpoDataSourceTyp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceTyp As Global.SelneRix.Web.bXpoDataSource
End Class
End Namespace
