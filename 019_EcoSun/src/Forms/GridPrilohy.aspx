<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridPrilohy" %>
<%@ Register TagPrefix="uc" TagName="ucGridPriloha" Src="~/Containers/ucGridPriloha.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridPriloha ID="GridPriloha1" runat="server" />
</asp:Content>
