<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridPrevadzka" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewPanelPrevadzka" runat="server" />
