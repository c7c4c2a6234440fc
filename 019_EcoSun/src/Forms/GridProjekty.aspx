<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridProjekty" %>
<%@ Register TagPrefix="uc" TagName="ucGridProjekt" Src="~/Containers/ucGridProjekt.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridProjekt ID="GridProjekt1" runat="server" />
</asp:Content>
