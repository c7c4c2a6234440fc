<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.StromObjectu" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bASPxLabel ID="bASPxLabel1" runat="server" />
  <dx:ASPxTreeList ID="ASPxTreeList1" runat="server" />
</asp:Content>
