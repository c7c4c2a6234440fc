<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridAdresy" %>
<%@ Register TagPrefix="uc" TagName="ucGridAdresa" Src="~/Containers/ucGridAdresa.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridAdresa ID="GridAdresy1" runat="server" />
</asp:Content>
