<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditPrevadzka" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="ASPxFormLayout1" runat="server" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer1" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup8" runat="server" XpoPole="Organizacia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer2" runat="server" />
<es:bASPxTextBox ID="ASPxTextBoxIdOrganizacie" runat="server" XpoPole="IdPrevadzky" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer3" runat="server" />
<es:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="Nazov" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer4" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookupKomunikacneCislo" runat="server" XpoPole="Telefon" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer5" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup2" runat="server" XpoPole="Mobil" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer6" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup3" runat="server" XpoPole="Mail" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer7" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookup1" runat="server" XpoPole="Fax" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer8" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup4" runat="server" XpoPole="PostovaAdresa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer9" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup5" runat="server" XpoPole="HlavnaOsoba" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer10" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookup12" runat="server" XpoPole="TypOrganizacie" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookupStav" runat="server" XpoPole="Stav" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookupDolezitostKontaktu" runat="server" XpoPole="Dolezitost" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="BASPxGridLookupZdroj" runat="server" XpoPole="ZdrojKontaktu" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="ASPxGridLookupKategoria1" runat="server" XpoPole="Kategoria1" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookupKategoria2" runat="server" XpoPole="Kategoria2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookupKategoria3" runat="server" XpoPole="Kategoria3" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxTextBox ID="BASPxTextBoxSkrNazov" runat="server" XpoPole="SkratenyNazov" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer11" runat="server" />
<dx:ASPxTextBox ID="ASPxTextBox1" runat="server" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer12" runat="server" />
<dx:ASPxTextBox ID="ASPxTextBox2" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup7" runat="server" XpoPole="Priradeny" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookup6" runat="server" XpoPole="FakturacnaAdresa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxTextBox ID="BASPxTextBox1" runat="server" XpoPole="Popis" />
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
