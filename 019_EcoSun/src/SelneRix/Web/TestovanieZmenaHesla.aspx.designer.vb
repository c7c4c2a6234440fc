Option Strict On
Option Explicit On

Namespace SelneRix.Web
Partial Public Class TestovanieZmenaHesla

    '''<summary>
    '''bASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel1 As Global.SelneRix.Web.bASPxLabel

    '''<summary>
    '''bASPxTextBoxPovodne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxPovodne As Global.SelneRix.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel2 As Global.SelneRix.Web.bASPxLabel

    '''<summary>
    '''bASPxTextBoxNove1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxNove1 As Global.SelneRix.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel3 As Global.SelneRix.Web.bASPxLabel

    '''<summary>
    '''bASPxTextBoxNove2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxNove2 As Global.SelneRix.Web.bASPxTextBox

    '''<summary>
    '''bASPxButtonUlozit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxButtonUlozit As Global.SelneRix.Web.bASPxButton

    '''<summary>
    '''bASPxLabelVysledok control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelVysledok As Global.SelneRix.Web.bASPxLabel
End Class
End Namespace
