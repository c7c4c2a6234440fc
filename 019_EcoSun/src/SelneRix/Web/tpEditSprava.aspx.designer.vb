Option Strict On
Option Explicit On


Namespace SelneRix.Web
Partial Public Class tpEditSprava

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.SelneRix.Web.ucEditMenuControl

    '''<summary>
    '''bASPxGridLookup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup2 As Global.SelneRix.Web.bASPxGridLookup

    '''<summary>
    '''ASPxComboBoxPriorita control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxComboBoxPriorita As Global.SelneRix.Web.bASPxComboBox

    '''<summary>
    '''BASPxCheckBoxPoslatMailom control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxCheckBoxPoslatMailom As Global.SelneRix.Web.bASPxCheckBox

    '''<summary>
    '''bASPxMemo2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxMemo2 As Global.SelneRix.Web.bASPxMemo

    '''<summary>
    '''XpoDataSourceKomu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKomu As Global.SelneRix.Web.bXpoDataSource
End Class
End Namespace
