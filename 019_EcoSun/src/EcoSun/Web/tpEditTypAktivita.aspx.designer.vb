Namespace EcoSun.Web
Partial Public Class tpEditTypAktivita

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As ucEditMenuControl

    '''<summary>
    '''BASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxLabel1 As bASPxLabel

    '''<summary>
    '''BASPxTextBoxNazov control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxNazov As bASPxTextBox

    '''<summary>
    '''XpoDataSourceTypAktivity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceTypAktivity As bXpoDataSource
End Class
End Namespace
