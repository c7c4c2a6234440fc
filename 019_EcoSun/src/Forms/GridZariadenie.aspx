<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridZariadenie" %>
<%@ Register TagPrefix="uc" TagName="ucGridZariadenie" Src="~/Containers/ucGridZariadenie.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridZariadenie ID="ucGridZariadenie1" runat="server" />
</asp:Content>
