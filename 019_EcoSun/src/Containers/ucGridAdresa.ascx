<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridAdresa" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<uc:ucGridViewPanel ID="GridViewEcoSun1" runat="server" />
