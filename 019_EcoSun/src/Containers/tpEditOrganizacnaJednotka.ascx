<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditOrganizacnaJednotka" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxTextBox ID="bASPxTextBox1" runat="server" XpoPole="OrgJed" />
<sr:bASPxTextBox ID="BASPxTextBox2" runat="server" XpoPole="Popis" />
