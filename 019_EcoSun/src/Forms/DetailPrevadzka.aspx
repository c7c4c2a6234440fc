<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EditDetail.Master" Inherits="EcoSun.Web.DetailPrevadzka" %>
<%@ Register TagPrefix="uc" TagName="ucEdit" Src="~/Containers/ucEdit.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <uc:ucEdit ID="ucEditPrevadzka" runat="server" />
</asp:Content>
