<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.SunTitlePanel" %>
<dx:ASPxMenu ID="TitleMenu" runat="server">
  <Items>
    <dx:MenuItem Name="miIcon" />
    <dx:MenuItem Name="miTitle" />
  </Items>
</dx:ASPxMenu>
