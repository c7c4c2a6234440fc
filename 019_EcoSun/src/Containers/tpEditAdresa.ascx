<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditAdresa" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
  <es:bASPxTextBox ID="ASPxTextBox2" runat="server" XpoPole="Ulica" />
  <es:bASPxTextBox ID="BASPxTextBox1" runat="server" XpoPole="Supisne" />
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer2" runat="server"><dx:ASPxTextBox ID="ASPxTextBox1" runat="server" /></dx:LayoutItemNestedControlContainer>
<dx:LayoutItemNestedControlContainer ID="LayoutItemNestedControlContainer1" runat="server"><dx:ASPxTextBox ID="ASPxTextBox3" runat="server" /></dx:LayoutItemNestedControlContainer>
  <es:bASPxTextBox ID="ASPxTextBoxMesto" runat="server" XpoPole="Mesto" />
  <es:bASPxTextBox ID="BASPxTextBox3" runat="server" XpoPole="PSC" />
  <es:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="Orientacne" />
  <es:bASPxGridLookup ID="bASPxGridLookup2" runat="server" XpoPole="Stat" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></es:bASPxGridLookup>
  <es:bASPxTextBox ID="BASPxTextBox4" runat="server" XpoPole="Popis" />
<es:bXpoDataSource ID="XpoDataSourceStat" runat="server" TypeName="ObneDor.EcoSun.Data.tStat" />
