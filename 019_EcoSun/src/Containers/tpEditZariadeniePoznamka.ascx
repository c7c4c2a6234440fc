<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditZariadeniePoznamka" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxPageControlEdit ID="bASPxPageControlEdit1" runat="server" />
<es:ucHtmlEditor ID="ucHtmlEditor1" runat="server" />
