<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailDolezitostOsoby" %>
<%@ Register TagPrefix="uc" TagName="ucEdit" Src="~/Containers/ucEdit.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:ucEdit ID="ucEditDolezitostOsoby" runat="server" />
</asp:Content>
