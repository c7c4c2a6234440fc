<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditZariadenie" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxPageControlEdit ID="bASPxPageControlEdit1" runat="server" />
<es:bASPxRoundPanel ID="bASPxRoundPanel1" runat="server" />
<es:bASPxLabel ID="bASPxLabel1" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookup1" runat="server" XpoPole="Organizacia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel2" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookup3" runat="server" XpoPole="Prevadzka" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel6" runat="server" />
<es:bASPxTextBox ID="ASPxTextBoxEvidencneCislo" runat="server" XpoPole="EvidencneCislo" />
<es:bASPxLabel ID="bASPxLabel5" runat="server" />
<es:bASPxGridLookup ID="ASPxGridLookupKategoriaZariadenia" runat="server" XpoPole="Kategoria" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel7" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxCisloZmluvy" runat="server" XpoPole="CisloZmluvy" />
<es:bASPxLabel ID="bASPxLabel15" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxNazov" runat="server" XpoPole="Nazov" />
<es:bASPxLabel ID="bASPxLabel18" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxSerioveCislo" runat="server" XpoPole="SerioveCislo" />
<es:bASPxRoundPanel ID="bASPxRoundPanel4" runat="server" />
<dx:PanelContent ID="PanelContent3" runat="server" />
<es:bASPxLabel ID="bASPxLabel8" runat="server" />
<es:bASPxDateEdit ID="bASPxDateEdit2" runat="server" XpoPole="DatumNadobudnutia" />
<es:bASPxLabel ID="bASPxLabel9" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookupFormaZariadenia" runat="server" XpoPole="Forma" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel3" runat="server" />
<es:bASPxGridLookup ID="BASPxGridLookupStavZariadenia" runat="server" XpoPole="Stav" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel19" runat="server" />
<es:bASPxComboBox ID="ASPxComboBoxPriorita" runat="server" XpoPole="Priorita" />
<es:bASPxLabel ID="bASPxLabel4" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookupZodpovedny" runat="server" XpoPole="Technik" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel10" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookupUmiestnenie" runat="server" XpoPole="Umiestnenie" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel36" runat="server" />
<es:bASPxDateEdit ID="BASPxDateEditDatumVyradenia" runat="server" XpoPole="DatumVyradenia" />
<es:bASPxLabel ID="bASPxLabel11" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookupDovodVyradenia" runat="server" XpoPole="DovodVyradenia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxLabel ID="bASPxLabel12" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxRokVyroby" runat="server" XpoPole="RokVyroby" />
<es:bASPxLabel ID="bASPxLabel13" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxZarukaMes" runat="server" XpoPole="Zaruka" />
<es:bASPxLabel ID="bASPxLabel14" runat="server" />
<es:bASPxDateEdit ID="BASPxDateEditZacZaruky" runat="server" XpoPole="ZarukaZaciatok" />
<es:bASPxLabel ID="bASPxLabel16" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxVyrobca" runat="server" XpoPole="Vyrobca" />
<es:bASPxLabel ID="bASPxLabel17" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookup2" runat="server" XpoPole="CisVyrobca" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bXpoDataSource ID="XpoDataSourceUmiestnenie" runat="server" TypeName="ObneDor.EcoSun.Data.tUmiestnenie" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceDovodVyradenia" runat="server" TypeName="ObneDor.EcoSun.Data.tDovodVyradenia" />
<es:bXpoDataSource ID="XpoDataSourcePrevadzka" runat="server" TypeName="ObneDor.EcoSun.Data.tPrevadzka" />
<es:bXpoDataSource ID="XpoDataSourceVyrobcaZariadeni" runat="server" TypeName="ObneDor.EcoSun.Data.tCisVyrobca" />
<es:bXpoDataSource ID="XpoDataSourceFormaZariadenia" runat="server" TypeName="ObneDor.EcoSun.Data.tFormaZariadenia" />
<es:bXpoDataSource ID="XpoDataSourceStavZariadenia" runat="server" TypeName="ObneDor.EcoSun.Data.tStavZariadenia" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaZariadenia" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaZariadenia" />
<es:bXpoDataSource ID="XpoDataSourcePriradeny" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
