Namespace EcoSun.Web
Partial Public Class tpEditZariadenie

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
    '''bASPxRoundPanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxRoundPanel1 As Global.EcoSun.Web.bASPxRoundPanel

    '''<summary>
    '''bASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel1 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxGridLookup1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup1 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel2 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxGridLookup3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup3 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel6 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''ASPxTextBoxEvidencneCislo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBoxEvidencneCislo As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel5 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''ASPxGridLookupKategoriaZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxGridLookupKategoriaZariadenia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel7 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxCisloZmluvy control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxCisloZmluvy As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel15 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel15 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxNazov control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxNazov As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel18 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel18 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxSerioveCislo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxSerioveCislo As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxRoundPanel4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxRoundPanel4 As Global.EcoSun.Web.bASPxRoundPanel

    '''<summary>
    '''PanelContent3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PanelContent3 As Global.DevExpress.Web.ASPxPanel.PanelContent

    '''<summary>
    '''bASPxLabel8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel8 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxDateEdit2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxDateEdit2 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxLabel9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel9 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxGridLookupFormaZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookupFormaZariadenia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel3 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxGridLookupStavZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookupStavZariadenia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel19 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel19 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''ASPxComboBoxPriorita control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxComboBoxPriorita As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''bASPxLabel4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel4 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxGridLookupZodpovedny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZodpovedny As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel10 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxGridLookupUmiestnenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupUmiestnenie As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel36 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel36 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxDateEditDatumVyradenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDatumVyradenia As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxLabel11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel11 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxGridLookupDovodVyradenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupDovodVyradenia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxLabel12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel12 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxRokVyroby control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxRokVyroby As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel13 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel13 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxZarukaMes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxZarukaMes As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel14 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel14 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxDateEditZacZaruky control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditZacZaruky As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxLabel16 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel16 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''BASPxTextBoxVyrobca control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxVyrobca As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxLabel17 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel17 As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''bASPxGridLookup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup2 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''XpoDataSourceUmiestnenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceUmiestnenie As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceDovodVyradenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceDovodVyradenia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePrevadzka As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceVyrobcaZariadeni control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceVyrobcaZariadeni As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceFormaZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceFormaZariadenia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceStavZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceStavZariadenia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaZariadenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaZariadenia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePriradeny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePriradeny As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
