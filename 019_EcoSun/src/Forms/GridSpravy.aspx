<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridSpravy" %>
<%@ Register TagPrefix="uc" TagName="ucGridSprava" Src="~/Containers/ucGridSprava.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridSprava ID="ucGridSprava1" runat="server" />
</asp:Content>
