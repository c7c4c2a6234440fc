Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditOrganizacia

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
    '''idorg control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents idorg As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    '''<summary>
    '''ASPxTextBoxIdOrganizacie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBoxIdOrganizacie As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''ASPxTextBoxNazov control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBoxNazov As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBox4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox4 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxTextBox5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxTextBox5 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''formlayout1_E1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents formlayout1_E1 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    '''<summary>
    '''bASPxGridLookup9X control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup9X As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup9 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup10 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup11 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup12 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup13 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup13 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup14 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup14 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup15 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup15 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup16 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup16 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup17 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup17 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup18 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup18 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup19 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup19 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup20 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup20 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup21 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup21 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox1 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox2 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxGridLookup22 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup22 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup23 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup23 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxTextBox6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBox6 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''bASPxGridLookup24 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup24 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookup25 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookup25 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxComboBoxPravnySubjekt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxPravnySubjekt As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''bASPxComboBoxTypPartnera control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxComboBoxTypPartnera As Global.EcoSun.Web.bASPxComboBox

    '''<summary>
    '''bASPxSpinEdit1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEdit1 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''bASPxSpinEdit2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEdit2 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''bASPxSpinEdit3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEdit3 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''bASPxSpinEdit4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxSpinEdit4 As Global.EcoSun.Web.bASPxSpinEdit

    '''<summary>
    '''XpoDataSourceKategoria1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoria1 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoria2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoria2 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoria3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoria3 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceTypOrganizacie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceTypOrganizacie As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceStavKontaktu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceStavKontaktu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZdrojKontaktu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZdrojKontaktu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePostovaAdresa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePostovaAdresa As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceDolezitostKontaktu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceDolezitostKontaktu As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceOsoba control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOsoba As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePriradeny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePriradeny As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKomunikacneCislo1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKomunikacneCislo1 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKomunikacneCislo2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKomunikacneCislo2 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKomunikacneCislo3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKomunikacneCislo3 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKomunikacneCislo4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKomunikacneCislo4 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceOrganizacnaJednotka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacnaJednotka As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceSkupinaPartnerov control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceSkupinaPartnerov As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
