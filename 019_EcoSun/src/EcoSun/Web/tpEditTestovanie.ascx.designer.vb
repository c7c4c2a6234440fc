Namespace EcoSun.Web
Partial Public Class tpEditTestovanie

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
    '''bASPxGridLookupZadavatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZadavatel As bASPxGridLookup

    '''<summary>
    '''BASPxDateEditDatumVytvorenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDatumVytvorenia As bASPxDateEdit

    '''<summary>
    '''bASPxGridLookupSkuskuZabezpecuje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupSkuskuZabezpecuje As bASPxGridLookup

    '''<summary>
    '''LayoutItemNestedControlContainer1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer1 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''bASPxTextBoxNaVedomie2Str control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxNaVedomie2Str As bASPxTextBox

    '''<summary>
    '''bASPxButton1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxButton1 As bASPxButton

    '''<summary>
    '''bASPxGridLookupZavod control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZavod As bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupMaterial control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupMaterial As bASPxGridLookup

    '''<summary>
    '''bASPxTextBoxBlizsiaSpecifikacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxBlizsiaSpecifikacia As bASPxTextBox

    '''<summary>
    '''bASPxTextBoxVelkostVzorky control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxVelkostVzorky As bASPxTextBox

    '''<summary>
    '''bASPxGridLookupProjekt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupProjekt As bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupDodavatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupDodavatel As bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupKontaktnaOsoba control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupKontaktnaOsoba As bASPxGridLookup

    '''<summary>
    '''bASPxLabelKontaktnaOsoba control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelKontaktnaOsoba As bASPxLabel

    '''<summary>
    '''bASPxComboBoxSpecifikaciaDodavatela control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxSpecifikaciaDodavatela As bASPxComboBox

    '''<summary>
    '''bASPxTextBoxTerminDorucenia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxTerminDorucenia As bASPxTextBox

    '''<summary>
    '''bASPxTextBoxPoznamka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxPoznamka As bASPxTextBox

    '''<summary>
    '''bASPxOdoslatZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxOdoslatZadanie As bASPxButton

    '''<summary>
    '''lblDatumMailZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblDatumMailZadanie As bASPxLabel

    '''<summary>
    '''lblMailZadanie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblMailZadanie As bASPxLabel

    '''<summary>
    '''bASPxLabel21 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel21 As bASPxLabel

    '''<summary>
    '''bASPxButtonDoruceneDoZavodu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxButtonDoruceneDoZavodu As bASPxButton

    '''<summary>
    '''lblDatumMailDorucene control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblDatumMailDorucene As bASPxLabel

    '''<summary>
    '''lblMailDorucene control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblMailDorucene As bASPxLabel

    '''<summary>
    '''BASPxDateEditDatumPrijatia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDatumPrijatia As bASPxDateEdit

    '''<summary>
    '''bASPxComboBoxTestovanieZaver control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxTestovanieZaver As bASPxComboBox

    '''<summary>
    '''bASPxTextBoxCisloProtokolu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxCisloProtokolu As bASPxTextBox

    '''<summary>
    '''BASPxDateEditDatumTestu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxDateEditDatumTestu As bASPxDateEdit

    '''<summary>
    '''bASPxComboBoxVysledokTestu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxVysledokTestu As bASPxComboBox

    '''<summary>
    '''bASPxTextBoxPoznamkaLocal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBoxPoznamkaLocal As bASPxTextBox

    '''<summary>
    '''bASPxOdoslatZaver control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxOdoslatZaver As bASPxButton

    '''<summary>
    '''lblDatumMailVysledok control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblDatumMailVysledok As bASPxLabel

    '''<summary>
    '''lblMailHotovo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblMailHotovo As bASPxLabel

    '''<summary>
    '''vybratOsoba_Clb control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vybratOsoba_Clb As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''XpoDataSourceUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceUzivatel As bXpoDataSource

    '''<summary>
    '''XpoDataSourcePrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePrevadzka As bXpoDataSource

    '''<summary>
    '''XpoDataSourcePripad control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePripad As bXpoDataSource

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaKontaktu2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaKontaktu2 As bXpoDataSource

    '''<summary>
    '''XpoDataSourceOsoba control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOsoba As bXpoDataSource

    '''<summary>
    '''ASPxPopupControlUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxPopupControlUzivatel As bASPxPopupControl
End Class
End Namespace
