<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditKategoriaKontaktu2" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxTextBox ID="bASPxTextBox1" runat="server" XpoPole="Nazov" />
