<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.frmDefault" %>
<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bASPxImage ID="bASPxImage1" runat="server" AlternateText="EcoSun" />
  <es:bASPxImage ID="bASPxImage2" runat="server" Visible="false" />
  <es:bASPxLabel ID="bASPxLabelDemo" runat="server" Text="DEMO" Visible="false" />
</asp:Content>
