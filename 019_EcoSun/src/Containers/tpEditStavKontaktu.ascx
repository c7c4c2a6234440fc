<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditStavKontaktu" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxTextBox ID="bASPxTextBoxStav" runat="server" XpoPole="Stav" />
