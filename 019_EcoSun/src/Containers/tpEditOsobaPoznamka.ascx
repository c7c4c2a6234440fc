<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditOsobaPoznamka" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControlSelneRix" Src="~/Containers/ucEditMenuControlSelneRix.ascx" %>
<uc:ucEditMenuControlSelneRix ID="EditMenu1" runat="server" />
<sr:bASPxPageControlEdit ID="bASPxPageControlEdit1" runat="server" />
<sr:ucHtmlEditor ID="ucHtmlEditor1" runat="server" />
