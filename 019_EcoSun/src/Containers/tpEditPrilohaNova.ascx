<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditPrilohaNova" %>
<dx:ASPxMenu ID="editFormMenu" runat="server" />
<es:bASPxUploadControl ID="BASPxUploadControlPriloha" runat="server" />
