<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridTestovanie" %>
<%@ Register TagPrefix="uc" TagName="ucGridTestovanie" Src="~/Containers/ucGridTestovanie.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridTestovanie ID="GridTestovanie1" runat="server" />
</asp:Content>
