<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailKategoriaKontaktu3" %>
<%@ Register TagPrefix="uc" TagName="ucEdit" Src="~/Containers/ucEdit.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:ucEdit ID="ucEditKategoriaKontaktu3" runat="server" />
</asp:Content>
