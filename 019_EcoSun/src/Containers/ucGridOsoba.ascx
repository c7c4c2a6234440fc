<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridOsoba" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewEcoSunOsoba" runat="server" />
