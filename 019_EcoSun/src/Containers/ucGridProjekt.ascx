<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridProjekt" %>
<%@ Register TagPrefix="uc" TagName="ucGridViewPanel" Src="~/Containers/ucGridViewPanel.ascx" %>
<%@ Register TagPrefix="uc" TagName="tpCentrum" Src="~/Containers/tpCentrum.ascx" %>
<uc:tpCentrum ID="tpCentrum1" runat="server" Visible="false" />
<uc:ucGridViewPanel ID="GridViewEcoSun1" runat="server" />
