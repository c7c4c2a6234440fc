<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridUlohy" %>
<%@ Register TagPrefix="uc" TagName="ucGridUloha" Src="~/Containers/ucGridUloha.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridUloha ID="GridUloha1" runat="server" />
</asp:Content>
