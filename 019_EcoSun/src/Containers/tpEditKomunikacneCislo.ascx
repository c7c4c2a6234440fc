<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditKomunikacneCislo" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxGridLookup ID="bASPxGridLookup1" runat="server" XpoPole="TypCisla" KeyFieldName="Oid"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></sr:bASPxGridLookup>
<sr:bASPxTextBox ID="ASPxTextBox2" runat="server" XpoPole="Cislo" />
<sr:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="Popis" />
<sr:bXpoDataSource ID="XpoDataSourceTyp" runat="server" TypeName="ObneDor.EcoSun.Data.tTypCisla" />
