<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditKategoriaKontaktu1" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxTextBox ID="ASPxTextBox1" runat="server" XpoPole="Nazov" />
