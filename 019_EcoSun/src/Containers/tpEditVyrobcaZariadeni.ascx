<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditVyrobcaZariadeni" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxLabel ID="bASPxLabel1" runat="server" />
<es:bASPxTextBox ID="ASPxTextBox1" runat="server" XpoPole="Nazov" />
