<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridServisnyPripad" %>
<%@ Register TagPrefix="uc" TagName="ucGridServisnyPripad" Src="~/Containers/ucGridServisnyPripad.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridServisnyPripad ID="GridProjekt1" runat="server" />
</asp:Content>
