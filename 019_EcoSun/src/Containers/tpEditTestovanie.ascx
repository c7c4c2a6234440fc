<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditTestovanie" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="FormLayout1" runat="server">
  <es:bASPxLabel ID="bASPxLabel1" runat="server" Text="Zadanie" />
  <es:bASPxGridLookup ID="bASPxGridLookupZadavatel" runat="server" XpoPole="Zadavatel2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxDateEdit ID="BASPxDateEditDatumVytvorenia" runat="server" XpoPole="DatumVytvorenia" />
  <es:bASPxGridLookup ID="bASPxGridLookupSkuskuZabezpecuje" runat="server" XpoPole="Zabezpecuje2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer1" runat="server">
    <es:bASPxTextBox ID="bASPxTextBoxNaVedomie2Str" runat="server" XpoPole="NaVedomie2Str" />
    <es:bASPxButton ID="bASPxButton1" runat="server" Text="..." AutoPostBack="false" />
  </dx:LayoutItemNestedControlContainer>
  <es:bASPxGridLookup ID="bASPxGridLookupZavod" runat="server" XpoPole="Zavod" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupMaterial" runat="server" XpoPole="Material" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="bASPxTextBoxBlizsiaSpecifikacia" runat="server" XpoPole="Specifikacia" />
  <es:bASPxTextBox ID="bASPxTextBoxVelkostVzorky" runat="server" XpoPole="Velkost" />
  <es:bASPxGridLookup ID="bASPxGridLookupProjekt" runat="server" XpoPole="Projekt" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupDodavatel" runat="server" XpoPole="Dodavatel" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupKontaktnaOsoba" runat="server" XpoPole="KontaktnaOsoba2" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxLabel ID="bASPxLabelKontaktnaOsoba" runat="server" />
  <es:bASPxComboBox ID="bASPxComboBoxSpecifikaciaDodavatela" runat="server" XpoPole="SpecifikaciaDodavatela" />
  <es:bASPxTextBox ID="bASPxTextBoxTerminDorucenia" runat="server" XpoPole="TerminDorucenia" />
  <es:bASPxTextBox ID="bASPxTextBoxPoznamka" runat="server" XpoPole="Poznamka" />
  <es:bASPxButton ID="bASPxOdoslatZadanie" runat="server" Text="Uložiť a odoslať zadanie" AutoPostBack="false" />
  <es:bASPxLabel ID="lblDatumMailZadanie" runat="server" />
  <es:bASPxLabel ID="lblMailZadanie" runat="server" />
  <es:bASPxLabel ID="bASPxLabel21" runat="server" Text="Výsledok" />
  <es:bASPxButton ID="bASPxButtonDoruceneDoZavodu" runat="server" Text="Uložiť a oznámiť doručenie" AutoPostBack="false" />
  <es:bASPxLabel ID="lblDatumMailDorucene" runat="server" />
  <es:bASPxLabel ID="lblMailDorucene" runat="server" />
  <es:bASPxDateEdit ID="BASPxDateEditDatumPrijatia" runat="server" XpoPole="DatumPrijatia" />
  <es:bASPxComboBox ID="bASPxComboBoxTestovanieZaver" runat="server" XpoPole="TestovanieZaver" />
  <es:bASPxTextBox ID="bASPxTextBoxCisloProtokolu" runat="server" XpoPole="CisloProtokolu" />
  <es:bASPxDateEdit ID="BASPxDateEditDatumTestu" runat="server" XpoPole="DatumRealizacie" />
  <es:bASPxComboBox ID="bASPxComboBoxVysledokTestu" runat="server" XpoPole="VysledokTestu" />
  <es:bASPxTextBox ID="bASPxTextBoxPoznamkaLocal" runat="server" XpoPole="PoznamkaLocal" />
  <es:bASPxButton ID="bASPxOdoslatZaver" runat="server" Text="Uložiť a odoslať výsledok" AutoPostBack="false" />
  <es:bASPxLabel ID="lblDatumMailVysledok" runat="server" />
  <es:bASPxLabel ID="lblMailHotovo" runat="server" />
</dx:ASPxFormLayout>
<dx:ASPxCallback ID="vybratOsoba_Clb" runat="server" ClientInstanceName="vybratOsoba_Clb" />
<es:bXpoDataSource ID="XpoDataSourceUzivatel" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourcePrevadzka" runat="server" TypeName="ObneDor.EcoSun.Data.tPrevadzka" />
<es:bXpoDataSource ID="XpoDataSourcePripad" runat="server" TypeName="ObneDor.EcoSun.Data.tPripad" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaKontaktu2" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaKontaktu2" />
<es:bXpoDataSource ID="XpoDataSourceOsoba" runat="server" TypeName="ObneDor.EcoSun.Data.tOsoba" />
<es:bASPxPopupControl ID="ASPxPopupControlUzivatel" runat="server" />
