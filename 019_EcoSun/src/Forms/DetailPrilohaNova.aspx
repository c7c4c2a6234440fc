<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailPrilohaNova" %>
<%@ Register TagPrefix="uc" TagName="tpEditPrilohaNova" Src="~/Containers/tpEditPrilohaNova.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:tpEditPrilohaNova ID="tpEditPrilohaNova1" runat="server" />
</asp:Content>
