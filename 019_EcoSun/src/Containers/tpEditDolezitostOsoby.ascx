<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditDolezitostOsoby" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxTextBox ID="ASPxTextBoxDolezitostOsoby" runat="server" XpoPole="Dolezitost" />
