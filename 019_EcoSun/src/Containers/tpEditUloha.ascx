<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditUloha" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<dx:ASPxFormLayout ID="FormLayout1" runat="server">
  <es:bASPxCheckBox ID="BASPxCheckBox1" runat="server" XpoPole="Uloha" />
  <es:bASPxGridLookup ID="BASPxGridLookupPlanZadanie" runat="server" XpoPole="PlanAktivita" KeyFieldName="Oid" DataSourceID="XpoDataSourceTypAktivity"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="ASPxTextBoxEditZadanie" runat="server" XpoPole="Zadanie" />
  <es:bASPxMemo ID="BASPxMemoPopisUlohy" runat="server" XpoPole="PopisUlohy" />
  <es:bASPxDateEdit ID="BASPxDateEditTermin" runat="server" XpoPole="Termin" />
  <es:bASPxCheckBox ID="BASPxCheckBoxZobrazovatVKalendari" runat="server" XpoPole="Kalendar" />
  <es:bASPxGridLookup ID="bASPxGridLookupZodpovedny" runat="server" XpoPole="Zodpovedny" KeyFieldName="Oid" DataSourceID="XpoDataSourcePriradeny"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxCheckBox ID="CheckBoxDokoncene" runat="server" XpoPole="Dokoncene" />
  <es:bASPxGridLookup ID="BASPxGridLookup2" runat="server" XpoPole="Aktivita" KeyFieldName="Oid" DataSourceID="XpoDataSourceTypAktivity"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxDateEdit ID="BASPxDateEdit2" runat="server" XpoPole="Datum" />
  <es:bASPxGridLookup ID="bASPxGridLookup3" runat="server" XpoPole="Vykonal" KeyFieldName="Oid" DataSourceID="XpoDataSourcePriradeny"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxMemo ID="BASPxTextBox1" runat="server" XpoPole="PopisAktivity" />
  <es:bASPxGridLookup ID="bASPxGridLookup4" runat="server" XpoPole="Stav" KeyFieldName="Oid" DataSourceID="XpoDataSourceStavPripadu"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxSpinEdit ID="bASPxSpinEditPripadPercentHotovex" runat="server" XpoPole="Pripad.HotovePercent" ReadOnly="true" />
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer1" runat="server" />
  <es:bASPxCheckBox ID="BASPxCheckBox2" runat="server" XpoPole="Skryta" />
  <es:bASPxGridLookup ID="bASPxGridLookupOrganizacia" runat="server" XpoPole="Organizacia" KeyFieldName="Oid" DataSourceID="XpoDataSourceOrganizacia"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupPrevadzka" runat="server" XpoPole="Prevadzka" KeyFieldName="Oid" DataSourceID="XpoDataSourcePrevadzka" OnInit="bASPxGridLookupPrevadzka_Init"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupZariadenie" runat="server" XpoPole="Zariadenie" KeyFieldName="Oid" DataSourceID="XpoDataSourceZariadenie" OnInit="bASPxGridLookupPrevadzka_Init"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxGridLookup ID="bASPxGridLookupZadal" runat="server" XpoPole="Zadal" KeyFieldName="Oid" DataSourceID="XpoDataSourceZadal"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxDateEdit ID="BASPxDateEditDatum" runat="server" XpoPole="DatumVytvorenia" />
  <es:bASPxGridLookup ID="bASPxGridLookupKategoria" runat="server" XpoPole="Kategoria1" KeyFieldName="Oid" DataSourceID="XpoDataSourceKategoriaAktivity"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxComboBox ID="ASPxComboBoxPriorita" runat="server" XpoPole="Priorita" />
  <es:bASPxGridLookup ID="bASPxGridLookupNaduloha" runat="server" XpoPole="NadUloha" KeyFieldName="Oid" DataSourceID="XpoDataSourceNadUloha"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer2" runat="server"><dx:ASPxTextBox ID="ASPxTextBox1" runat="server" /></dx:LayoutItemNestedControlContainer>
  <es:bASPxButton ID="Poduloha" runat="server" />
  <es:bASPxGridLookup2 ID="bASPxGridLookupPripad" runat="server" XpoPole="Pripad" KeyFieldName="Oid" DataSourceID="XpoDataSourceProjekt"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup2>
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer3" runat="server"><dx:ASPxTextBox ID="ASPxTextBox2" runat="server" /></dx:LayoutItemNestedControlContainer>
  <es:bASPxTextBox ID="bASPxPripadOrganizacia" runat="server" XpoPole="Pripad.Organizacia.Nazov" ReadOnly="true" />
  <es:bASPxTextBox ID="bASPxPripadPrevadzka" runat="server" XpoPole="Pripad.Prevadzka.Nazov" ReadOnly="true" />
  <es:bASPxTextBox ID="bASPxPripadZariadenie" runat="server" XpoPole="Pripad.Zariadenie.Nazov" ReadOnly="true" />
  <es:bASPxTextBox ID="ASPxTypPripadu" runat="server" XpoPole="Pripad.Typ" ReadOnly="true" />
  <es:bASPxTextBox ID="ASPxKategoriaProjektu" runat="server" XpoPole="Pripad.Kategoria.Nazov" ReadOnly="true" />
  <es:bASPxTextBox ID="ASPxPodKategoriaProjektu" runat="server" XpoPole="Pripad.PodKategoria.Nazov" ReadOnly="true" />
  <es:bASPxTextBox ID="bASPxTextBox2" runat="server" XpoPole="Pripad.Cislo" ReadOnly="true" />
  <es:bASPxTextBox ID="bASPxTextBox3" runat="server" XpoPole="Pripad.Popis" ReadOnly="true" />
  <es:bASPxTextBox ID="DateEdit2" runat="server" XpoPole="Pripad.Termin" ReadOnly="true" />
  <es:bASPxTextBox ID="PripadUzivatel" runat="server" XpoPole="Pripad.Zodpovedny.Priezvisko" ReadOnly="true" />
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer4" runat="server"><dx:ASPxTextBox ID="ASPxTextBox3" runat="server" /></dx:LayoutItemNestedControlContainer>
  <es:bASPxTextBox ID="bASPxTextKalendarZadanie" runat="server" XpoPole="Zadanie" />
  <es:bASPxTextBox ID="BASPxTextKalendarMiesto" runat="server" XpoPole="Miesto" />
  <es:bASPxAppointmentLabelEdit ID="BASPxComboBoxOznacenie" runat="server" XpoPole="Label" />
  <es:bASPxComboBox ID="BASPxComboBoxZobrazitAko" runat="server" XpoPole="StavSchodzky" />
  <es:bASPxDateEdit ID="BASPxDateEdit3" runat="server" XpoPole="Termin" />
  <es:bASPxCheckBox ID="BASPxCheckBoxCelodennaUdalost" runat="server" XpoPole="CelyDen" />
  <es:bASPxGridLookup ID="bASPxGridLookupKalendarZodpovedny" runat="server" XpoPole="Zodpovedny" KeyFieldName="Oid" DataSourceID="XpoDataSourcePriradeny"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxDateEdit ID="BASPxDateEditDo" runat="server" XpoPole="TerminDo" />
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer5" runat="server"><dx:ASPxTextBox ID="ASPxTextBox4" runat="server" /></dx:LayoutItemNestedControlContainer>
  <dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer6" runat="server"><dx:ASPxTextBox ID="ASPxTextBox5" runat="server" /></dx:LayoutItemNestedControlContainer>
  <es:bASPxMemo ID="BASPxMemo1" runat="server" XpoPole="PopisUlohy" />
</dx:ASPxFormLayout>
<dx:ASPxCallback ID="appointmentLabelCallback" runat="server" OnCallback="ASPxCallback5_Callback" />
<dx:ASPxCallback ID="vybratPripad_Clb" runat="server" OnCallback="VybratPripad_Callback" />
<dx:ASPxCallback ID="odpojitPripad_Clb" runat="server" OnCallback="OdpojitPripad_Callback" />
<es:bXpoDataSource ID="XpoDataSourceOrganizacia" runat="server" TypeName="ObneDor.EcoSun.Data.tOrganizacia" />
<es:bXpoDataSource ID="XpoDataSourceProjekt" runat="server" TypeName="ObneDor.EcoSun.Data.tPripad" />
<es:bXpoDataSource ID="XpoDataSourceTypAktivity" runat="server" TypeName="ObneDor.EcoSun.Data.tTypAktivity" />
<es:bXpoDataSource ID="XpoDataSourcePriradeny" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourceStavPripadu" runat="server" TypeName="ObneDor.EcoSun.Data.tStavUlohy" />
<es:bXpoDataSource ID="XpoDataSourcePrevadzka" runat="server" TypeName="ObneDor.EcoSun.Data.tPrevadzka" />
<es:bXpoDataSource ID="XpoDataSourceZariadenie" runat="server" TypeName="ObneDor.EcoSun.Data.tZariadenie" />
<es:bXpoDataSource ID="XpoDataSourceZadal" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
<es:bXpoDataSource ID="XpoDataSourceKategoriaAktivity" runat="server" TypeName="ObneDor.EcoSun.Data.tKategoriaAktivity" />
<es:bXpoDataSource ID="XpoDataSourceNadUloha" runat="server" TypeName="ObneDor.EcoSun.Data.tUloha" />
