<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditKategoriaZariadenia" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="Cislo" />
<sr:bASPxTextBox ID="BASPxTextBox1" runat="server" XpoPole="Nazov" />
