Namespace EcoSun.Web
Partial Public Class tpEditTypOrganizacie

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As ucEditMenuControl

    '''<summary>
    '''bASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel1 As bASPxLabel

    '''<summary>
    '''bASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox1 As bASPxTextBox
End Class
End Namespace
