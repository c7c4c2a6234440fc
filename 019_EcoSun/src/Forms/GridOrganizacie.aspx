<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridOrganizacie" %>
<%@ Register TagPrefix="uc" TagName="ucGridOrganizacia" Src="~/Containers/ucGridOrganizacia.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridOrganizacia ID="GridOrganizacia1" runat="server" />
</asp:Content>
