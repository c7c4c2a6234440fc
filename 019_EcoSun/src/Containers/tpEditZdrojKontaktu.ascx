<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditZdrojKontaktu" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxLabel ID="bASPxLabel1" runat="server" />
<es:bASPxTextBox ID="bASPxTextBox1" runat="server" XpoPole="Zdroj" />
