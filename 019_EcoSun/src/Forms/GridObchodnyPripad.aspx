<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/EcoSun.Master" Inherits="EcoSun.Web.GridObchodnyPripad" %>
<%@ Register TagPrefix="uc" TagName="ucGridObchodnyPripad" Src="~/Containers/ucGridObchodnyPripad.ascx" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderEcoSunMaster" runat="server">
  <es:bAspxHiddenFieldTab ID="hfMain" runat="server" />
  <uc:ucGridObchodnyPripad ID="GridProjekt1" runat="server" />
</asp:Content>
