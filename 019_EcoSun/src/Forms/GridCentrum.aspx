<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.a" %>
<%@ Register TagPrefix="uc" TagName="ucGridCentrum" Src="~/Containers/ucGridCentrum.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridCentrum ID="GridCentrum" runat="server" />
</asp:Content>
