<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.SunTitleEditPanel" %>
<dx:ASPxMenu ID="TitleMenu" runat="server" ClientSideEvents-ItemClick="function(s,e){switch(e.item.name){">
  <Items>
    <dx:MenuItem Name="miIcon" />
    <dx:MenuItem Name="miTitle" />
  </Items>
</dx:ASPxMenu>
