<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.Kalendar" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <dx:ASPxScheduler ID="ASPxScheduler1" runat="server" ClientInstanceName="scheduler" />
  <es:bXpoDataSource ID="appointmentDataSource" runat="server" TypeName="ObneDor.EcoSun.Data.tUloha" Criteria="[Kalendar] = True" />
  <es:bXpoDataSource ID="resourceDataSource" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
  <es:bASPxPopupControl ID="bASPxPopupControl1" runat="server" />
  <es:bASPxPopupControl ID="BASPxPopupControl2" runat="server" />
  <es:bASPxPopupControl ID="BASPxPopupControl3" runat="server" />
  <dx:ASPxLoadingPanel ID="ASPxLoadingPanel1" runat="server" />
  <dx:ASPxCallback ID="ulozKalendar" runat="server" ClientInstanceName="ulozKalendar" OnCallback="UlozKalendar_Callback" />
</asp:Content>
