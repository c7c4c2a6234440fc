<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditOrganizacia" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="formlayout1" runat="server">
  <dx:LayoutItemNestedControlContainer ID="idorg" runat="server">
    <es:bASPxTextBox ID="ASPxTextBoxIdOrganizacie" runat="server" XpoPole="IdOrganizacie" />
  </dx:LayoutItemNestedControlContainer>
  <es:bASPxTextBox ID="ASPxTextBoxNazov" runat="server" XpoPole="Nazov" />
  <es:bASPxTextBox ID="bASPxTextBox4" runat="server" XpoPole="SkratenyNazov" />
  <es:bASPxTextBox ID="bASPxTextBox5" runat="server" XpoPole="ICO" />
  <dx:ASPxTextBox ID="formlayout1_E1" runat="server" />
  <es:bASPxGridLookup ID="bASPxGridLookup9X" runat="server" XpoPole="Partner" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup9" runat="server" XpoPole="Kategoria1" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup10" runat="server" XpoPole="Kategoria2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup11" runat="server" XpoPole="Kategoria3" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup12" runat="server" XpoPole="TypOrganizacie" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup13" runat="server" XpoPole="Stav" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup14" runat="server" XpoPole="ZdrojKontaktu" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup15" runat="server" XpoPole="Dolezitost" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup16" runat="server" XpoPole="Priradeny" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup17" runat="server" XpoPole="PostovaAdresa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup18" runat="server" XpoPole="FakturacnaAdresa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup19" runat="server" XpoPole="HlavnaOsoba" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup20" runat="server" XpoPole="Telefon" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup21" runat="server" XpoPole="Mobil" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="BASPxTextBox1" runat="server" XpoPole="DIC" />
  <es:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="ObchodnyRegister" />
  <es:bASPxGridLookup ID="bASPxGridLookup22" runat="server" XpoPole="Fax" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup23" runat="server" XpoPole="Mail" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="BASPxTextBox6" runat="server" XpoPole="Web" />
  <es:bASPxGridLookup ID="bASPxGridLookup24" runat="server" XpoPole="OrganizacnaJednotka" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookup25" runat="server" XpoPole="SkupinaPartnerov" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxComboBox ID="bASPxComboBoxPravnySubjekt" runat="server" XpoPole="PravnySubjekt" />
  <es:bASPxComboBox ID="bASPxComboBoxTypPartnera" runat="server" XpoPole="TypPartnera" />
  <es:bASPxSpinEdit ID="bASPxSpinEdit1" runat="server" XpoPole="Rating1" />
  <es:bASPxSpinEdit ID="bASPxSpinEdit2" runat="server" XpoPole="Rating2" />
  <es:bASPxSpinEdit ID="bASPxSpinEdit3" runat="server" XpoPole="Rating3" />
  <es:bASPxSpinEdit ID="bASPxSpinEdit4" runat="server" XpoPole="Rating4" />
</dx:ASPxFormLayout>
<es:bXpoDataSource ID="XpoDataSourceKategoria1" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaKontaktu1" />
<es:bXpoDataSource ID="XpoDataSourceKategoria2" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaKontaktu2" />
<es:bXpoDataSource ID="XpoDataSourceKategoria3" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaKontaktu3" />
<es:bXpoDataSource ID="XpoDataSourceTypOrganizacie" runat="server" TypeName="ObneDor.EcoSun.Data.tTypOrganizacie" />
<es:bXpoDataSource ID="XpoDataSourceStavKontaktu" runat="server" TypeName="ObneDor.EcoSun.Data.tStavKontaktu" />
<es:bXpoDataSource ID="XpoDataSourceZdrojKontaktu" runat="server" TypeName="ObneDor.EcoSun.Data.tZdrojKontaktu" />
<es:bXpoDataSource ID="XpoDataSourcePostovaAdresa" runat="server" TypeName="ObneDor.EcoSun.Data.tAdresa" />
<es:bXpoDataSource ID="XpoDataSourceDolezitostKontaktu" runat="server" TypeName="ObneDor.EcoSun.Data.tDolezitostKontaktu" />
<es:bXpoDataSource ID="XpoDataSourceOsoba" runat="server" TypeName="ObneDor.EcoSun.Data.tOsoba" />
<es:bXpoDataSource ID="XpoDataSourcePriradeny" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo1" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo2" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo3" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo4" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacnaJednotka" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacnaJednotka" />
<es:bXpoDataSource ID="XpoDataSourceSkupinaPartnerov" runat="server" TypeName="ObneDor.EcoSun.Data.tSkupinaPartnerov" />
