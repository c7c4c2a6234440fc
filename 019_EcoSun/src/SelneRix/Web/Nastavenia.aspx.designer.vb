Option Strict On
Option Explicit On

Namespace SelneRix.Web
Partial Public Class frmNastavenia

    '''<summary>
    '''bASPxLabelSkin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelSkin As Global.bASPxLabel

    '''<summary>
    '''bASPxComboBoxSkin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxSkin As Global.bASPxComboBox

    '''<summary>
    '''bASPxLabelFont control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelFont As Global.bASPxLabel

    '''<summary>
    '''bASPxComboBoxFont control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxFont As Global.bASPxComboBox

    '''<summary>
    '''bASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel1 As Global.bASPxLabel

    '''<summary>
    '''bASPxLabel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel2 As Global.bASPxLabel

    '''<summary>
    '''bASPxButtonUlozit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxButtonUlozit As Global.bASPxButton
End Class
End Namespace
