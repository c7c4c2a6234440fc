<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailKategoriaOsoby2" %>
<%@ Register TagPrefix="uc" TagName="ucEdit" Src="~/Containers/ucEdit.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:ucEdit ID="ucEditKategoriaOsoby2" runat="server" />
</asp:Content>
