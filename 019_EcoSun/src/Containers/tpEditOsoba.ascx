<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditOsoba" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="FormLayout1" runat="server">
  <es:bASPxGridLookup ID="BASPxGridLookup1" runat="server" XpoPole="Organizacia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup3" runat="server" XpoPole="Prevadzka" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="ASPxTextBoxMeno" runat="server" XpoPole="Meno" />
  <es:bASPxTextBox ID="BASPxTextBoxPriezvisko0" runat="server" XpoPole="Priezvisko" />
  <es:bASPxGridLookup ID="ASPxGridLookupTitul0" runat="server" XpoPole="Titul" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="BASPxTextBoxFunkcia0" runat="server" XpoPole="Funkcia" />
  <es:bASPxGridLookup ID="BASPxGridLookup13" runat="server" XpoPole="Zaradenie" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupAdresa" runat="server" XpoPole="PostovaAdresa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup14" runat="server" XpoPole="Stav" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup2" runat="server" XpoPole="Dolezitost" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup16" runat="server" XpoPole="ZdrojKontaktu" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup15" runat="server" XpoPole="Kategoria1" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup7" runat="server" XpoPole="Kategoria2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup8" runat="server" XpoPole="Kategoria3" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup10" runat="server" XpoPole="Priradeny" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup9" runat="server" XpoPole="Telefon" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup11" runat="server" XpoPole="Mobil" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup12" runat="server" XpoPole="Fax" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup17" runat="server" XpoPole="Mail" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="BASPxGridLookup18" runat="server" XpoPole="TitulZa" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxDateEdit ID="bASPxDateEdit1" runat="server" XpoPole="DatumNarodenia" />
  <es:bASPxTextBox ID="BASPxTextBoxFunkcia1" runat="server" XpoPole="Tag1" />
  <es:bASPxTextBox ID="BASPxTextBoxPriezvisko1" runat="server" XpoPole="RodnePriezvisko" />
</dx:ASPxFormLayout>
<es:bXpoDataSource ID="XpoDataSourceTitul" runat="server" TypeName="ObneDor.EcoSun.Data.tTitul" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceZaradenie" runat="server" TypeName="ObneDor.EcoSun.Data.tZaradenieOsoby" />
<es:bXpoDataSource ID="XpoDataSourcePrevadzka" runat="server" TypeName="ObneDor.EcoSun.Data.tPrevadzka" />
<es:bXpoDataSource ID="XpoDataSourceStavOsoby" runat="server" TypeName="ObneDor.EcoSun.Data.tStavOsoby" />
<es:bXpoDataSource ID="XpoDataSourceDolezitostOsoby" runat="server" TypeName="ObneDor.EcoSun.Data.tDolezitostOsoby" />
<es:bXpoDataSource ID="XpoDataSourceZdrojOsoby" runat="server" TypeName="ObneDor.EcoSun.Data.tZdrojOsoby" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaOsoby1" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaOsoby1" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaOsoby2" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaOsoby2" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaOsoby3" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaOsoby3" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo1" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo2" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo3" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourceKomunikacneCislo4" runat="server" TypeName="ObneDor.EcoSun.Data.tKomunikacneCislo" />
<es:bXpoDataSource ID="XpoDataSourcePriradeny" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourceAdresa" runat="server" TypeName="ObneDor.EcoSun.Data.tAdresa" />
