<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridPriloha" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewEcoSunPriloha" runat="server" />
