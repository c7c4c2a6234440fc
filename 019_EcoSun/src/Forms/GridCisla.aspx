<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridCisla" %>
<%@ Register TagPrefix="uc" TagName="ucGridCislo" Src="~/Containers/ucGridCislo.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridCislo ID="ucGridCislo1" runat="server" />
</asp:Content>
