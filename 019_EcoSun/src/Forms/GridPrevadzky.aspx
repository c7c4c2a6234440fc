<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridPrevadzky" %>
<%@ Register TagPrefix="uc" TagName="ucGridPrevadzka" Src="~/Containers/ucGridPrevadzka.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridPrevadzka ID="GridPrevadzky1" runat="server" />
</asp:Content>
