<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridTestovanie" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewEcoSunTestovanie" runat="server" />
