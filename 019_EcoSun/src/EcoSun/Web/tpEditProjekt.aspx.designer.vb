Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class tpEditProjekt

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''formlayout1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents formlayout1 As Global.DevExpress.Web.ASPxFormLayout.ASPxFormLayout

    '''<summary>
    '''bASPxGridLookupOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupOrganizacia As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup9 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''LayoutItemNestedControlContainer11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer11 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox1 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''ASPxComboBoxTypPripadu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxComboBoxTypPripadu As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''ASPxGridLookupKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxGridLookupKategoriaProjektu As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''LookupGridPodKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LookupGridPodKategoriaProjektu As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox1 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox2 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''LayoutItemNestedControlContainer1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer1 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox2 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''bASPxDateEdit2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxDateEdit2 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''BASPxGridLookup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup2 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup7 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxComboBoxPriorita control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxPriorita As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''BASPxSpinEdit1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxSpinEdit1 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''bASPxCheckBoxDokoncene control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxCheckBoxDokoncene As Global.EcoSun.Web.bASPxCheckBox

    '''<summary>
    '''bASPxGridLookupPrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupPrevadzka As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup4 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupZariadenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupZariadenie As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''LayoutItemNestedControlContainer2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LayoutItemNestedControlContainer2 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBox3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBox3 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''bASPxDateEdit3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxDateEdit3 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''bASPxSpinEdit5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEdit5 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''BASPxGridLookup3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup3 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''zmenaPripadu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents zmenaPripadu As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaProjektu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePodKategoriaProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePodKategoriaProjektu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceUzivatel As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceStavProjektu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceStavProjektu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePrevadzka As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZariadenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZariadenie As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePripad control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePripad As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
