<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridCislo" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewEcoSun1" runat="server" />
