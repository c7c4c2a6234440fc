<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailKategoriaOsoby3" %>
<%@ Register TagPrefix="uc" TagName="ucEdit" Src="~/Containers/ucEdit.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:ucEdit ID="ucEditKategoriaOsoby3" runat="server" />
</asp:Content>
