<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridtOsoby" %>
<%@ Register TagPrefix="uc" TagName="ucGridOsoba" Src="~/Containers/ucGridOsoba.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridOsoba ID="GridOsoby1" runat="server" />
</asp:Content>
