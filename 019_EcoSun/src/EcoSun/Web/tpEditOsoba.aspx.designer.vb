Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpEditOsoba

    '''<summary>
    '''EditControl property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
#If False Then ' The explicit form of a WithEvents override (as the compiler makes it for Handles), which the compiler refuses in source; its handler PoVytvoreniEdit stands nowhere.
    Public Overrides Property EditControl() As ucEdit

        Get
            Return CType(MyBase.EditControl, ucEdit)
        End Get
        Set(ByVal value As ucEdit)
            Dim d As ucEdit.PoVytvoreniEditObjectEventHandler = AddressOf Me.PoVytvoreniEdit

            'Odregistrovanie existujuceho editControl
            If (Not (Me.EditControl Is Nothing)) Then
                RemoveHandler Me.EditControl.PoVytvoreniEditObject, d
            End If
            MyBase.EditControl = value

            'Zaregistrovanie noveho editControl
            If (Not (Me.EditControl Is Nothing)) Then
                AddHandler Me.EditControl.PoVytvoreniEditObject, d
            End If
        End Set
    End Property
#End If

    '''<summary>
    '''EditMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditMenu1 As Global.EcoSun.Web.ucEditMenuControl

    '''<summary>
    '''FormLayout1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FormLayout1 As Global.DevExpress.Web.ASPxFormLayout.ASPxFormLayout

    '''<summary>
    '''BASPxGridLookup1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup1 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup3 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''ASPxTextBoxMeno control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTextBoxMeno As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxTextBoxPriezvisko0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxPriezvisko0 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''ASPxGridLookupTitul0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxGridLookupTitul0 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxTextBoxFunkcia0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxFunkcia0 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxGridLookup13 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup13 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''bASPxGridLookupAdresa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxGridLookupAdresa As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup14 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup14 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup2 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup16 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup16 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup15 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup15 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup7 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup8 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup10 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup9 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup11 As Global.EcoSun.Web.bASPxGridLookup

    '''<summary>
    '''BASPxGridLookup12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxGridLookup12 As Global.EcoSun.Web.bASPxGridLookup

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
    '''bASPxDateEdit1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxDateEdit1 As Global.EcoSun.Web.bASPxDateEdit

    '''<summary>
    '''BASPxTextBoxFunkcia1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxFunkcia1 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''BASPxTextBoxPriezvisko1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BASPxTextBoxPriezvisko1 As Global.EcoSun.Web.bASPxTextBox

    '''<summary>
    '''XpoDataSourceTitul control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceTitul As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceOrganizacia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceOrganizacia As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZaradenie control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZaradenie As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourcePrevadzka control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePrevadzka As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceStavOsoby control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceStavOsoby As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceDolezitostOsoby control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceDolezitostOsoby As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceZdrojOsoby control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceZdrojOsoby As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaOsoby1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaOsoby1 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaOsoby2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaOsoby2 As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceKategoriaOsoby3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceKategoriaOsoby3 As Global.EcoSun.Web.bXpoDataSource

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
    '''XpoDataSourcePriradeny control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourcePriradeny As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''XpoDataSourceAdresa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XpoDataSourceAdresa As Global.EcoSun.Web.bXpoDataSource
End Class
End Namespace
