<%@ Page Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.frmLogout" %>
<!DOCTYPE html>
<html>
<head id="Head1" runat="server">
  <title>EcoSun - odhlásenie</title>
</head>
<body>
  <form id="form1" runat="server">
    <es:bASPxLabel ID="bASPxLabelInfo" runat="server" Text="Boli ste odhlásený." />
    <dx:ASPxTimer ID="ASPxTimerPresmerovanie" runat="server" Interval="3000" />
  </form>
</body>
</html>
