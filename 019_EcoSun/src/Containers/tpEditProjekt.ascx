<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditProjekt" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="formlayout1" runat="server" />
<es:bASPxGridLookup ID="bASPxGridLookupOrganizacia" runat="server" XpoPole="Organizacia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookup9" runat="server" XpoPole="SuvisiacaOrganizacia" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer11" runat="server" />
<dx:ASPxTextBox ID="ASPxTextBox1" runat="server" />
<es:bASPxComboBox ID="ASPxComboBoxTypPripadu" runat="server" XpoPole="Typ" />
<es:bASPxGridLookup ID="ASPxGridLookupKategoriaProjektu" runat="server" XpoPole="Kategoria" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="LookupGridPodKategoriaProjektu" runat="server" XpoPole="PodKategoria" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxTextBox ID="bASPxTextBox1" runat="server" XpoPole="Cislo" />
<es:bASPxTextBox ID="bASPxTextBox2" runat="server" XpoPole="Popis" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer1" runat="server" />
<dx:ASPxTextBox ID="ASPxTextBox2" runat="server" />
<es:bASPxDateEdit ID="bASPxDateEdit2" runat="server" XpoPole="DatumOtvorenia" />
<es:bASPxGridLookup ID="BASPxGridLookup2" runat="server" XpoPole="Zodpovedny" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="BASPxGridLookup7" runat="server" XpoPole="Stav" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxComboBox ID="bASPxComboBoxPriorita" runat="server" XpoPole="Priorita" />
<es:bASPxSpinEdit ID="BASPxSpinEdit1" runat="server" XpoPole="HotovePercent" />
<es:bASPxCheckBox ID="bASPxCheckBoxDokoncene" runat="server" XpoPole="Dokoncene" />
<es:bASPxGridLookup ID="bASPxGridLookupPrevadzka" runat="server" XpoPole="Prevadzka" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookup4" runat="server" XpoPole="Ziskal" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<es:bASPxGridLookup ID="bASPxGridLookupZariadenie" runat="server" XpoPole="Zariadenie" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer2" runat="server" />
<dx:ASPxTextBox ID="ASPxTextBox3" runat="server" />
<es:bASPxDateEdit ID="bASPxDateEdit3" runat="server" XpoPole="Termin" />
<es:bASPxSpinEdit ID="bASPxSpinEdit5" runat="server" XpoPole="VynosyPlan" />
<es:bASPxGridLookup ID="BASPxGridLookup3" runat="server" XpoPole="Vytvoril" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
<dx:ASPxCallback ID="zmenaPripadu" runat="server" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaProjektu" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaPripadu" />
<es:bXpoDataSource ID="XpoDataSourcePodKategoriaProjektu" runat="server" TypeName="ObneDor.EcoSun.Data.tPodKategoriaPripadu" />
<es:bXpoDataSource ID="XpoDataSourceUzivatel" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourceStavProjektu" runat="server" TypeName="ObneDor.EcoSun.Data.tStavPripadu" />
<es:bXpoDataSource ID="XpoDataSourcePrevadzka" runat="server" TypeName="ObneDor.EcoSun.Data.tPrevadzka" />
<es:bXpoDataSource ID="XpoDataSourceZariadenie" runat="server" TypeName="ObneDor.EcoSun.Data.tZariadenie" />
<es:bXpoDataSource ID="XpoDataSourcePripad" runat="server" TypeName="ObneDor.EcoSun.Data.tPripad" />
