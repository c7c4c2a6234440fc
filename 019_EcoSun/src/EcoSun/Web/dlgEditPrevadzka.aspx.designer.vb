Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class tpEditPrevadzka

    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    Protected WithEvents ASPxFormLayout1 As Global.DevExpress.Web.ASPxFormLayout.ASPxFormLayout

    Protected WithEvents LayoutItemNestedControlContainer1 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookup8 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer2 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents ASPxTextBoxIdOrganizacie As Global.EcoSun.Web.bASPxTextBox

    Protected WithEvents LayoutItemNestedControlContainer3 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents BASPxTextBox2 As Global.EcoSun.Web.bASPxTextBox

    Protected WithEvents LayoutItemNestedControlContainer4 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookupKomunikacneCislo As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer5 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookup2 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer6 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookup3 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer7 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents BASPxGridLookup1 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer8 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookup4 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer9 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents bASPxGridLookup5 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents LayoutItemNestedControlContainer10 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents BASPxGridLookup12 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents bASPxGridLookupStav As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents bASPxGridLookupDolezitostKontaktu As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents BASPxGridLookupZdroj As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents ASPxGridLookupKategoria1 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents bASPxGridLookupKategoria2 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents bASPxGridLookupKategoria3 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents BASPxTextBoxSkrNazov As Global.EcoSun.Web.bASPxTextBox

    Protected WithEvents LayoutItemNestedControlContainer11 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents ASPxTextBox1 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    Protected WithEvents LayoutItemNestedControlContainer12 As Global.DevExpress.Web.ASPxFormLayout.LayoutItemNestedControlContainer

    Protected WithEvents ASPxTextBox2 As Global.DevExpress.Web.ASPxEditors.ASPxTextBox

    Protected WithEvents bASPxGridLookup7 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents bASPxGridLookup6 As Global.EcoSun.Web.bASPxGridLookup

    Protected WithEvents BASPxTextBox1 As Global.EcoSun.Web.bASPxTextBox

    Protected WithEvents XpoDataSourceKategoria1 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKategoria2 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKategoria3 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceTypOrganizacie As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceStavKontaktu As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceZdrojKontaktu As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourcePostovaAdresa As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceDolezitostKontaktu As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceOsoba As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourcePriradeny As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKomunikacneCislo1 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKomunikacneCislo2 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKomunikacneCislo3 As Global.EcoSun.Web.bXpoDataSource

    Protected WithEvents XpoDataSourceKomunikacneCislo4 As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
