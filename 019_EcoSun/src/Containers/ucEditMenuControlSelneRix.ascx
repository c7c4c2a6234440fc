<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.ucEditMenuControl" %>
<dx:ASPxMenu ID="editFormMenu" runat="server" ClientSideEvents-ItemClick="function(s,e){if(e.item.name=='miSave')EditGrid.UpdateEdit();}">
  <Items>
    <dx:MenuItem Name="miSave" Text="Uložiť" />
    <dx:MenuItem Name="miDelete" Text="Vymazať" />
  </Items>
</dx:ASPxMenu>
