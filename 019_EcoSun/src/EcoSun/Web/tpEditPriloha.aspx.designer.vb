Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditPriloha

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''bASPxTextBoxNazovSuboru control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxNazovSuboru As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBoxPopis control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxPopis As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabelPovodnaCesta control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelPovodnaCesta As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxLabelVelkost control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelVelkost As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxLabelTyp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelTyp As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxButtonDownload control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxButtonDownload As Global.EcoSun.Web.bASPxButton
End Class
End Namespace
