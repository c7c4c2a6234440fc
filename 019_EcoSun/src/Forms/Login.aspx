<%@ Page Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.frmLogin" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>EcoSun - prihlásenie</title>
</head>
<body>
  <form id="webLogin" runat="server">
    <dx:ASPxRoundPanel ID="ASPxRoundPanel1" runat="server" HeaderText="Prihlásenie">
      <asp:Image ID="Image1" runat="server" AlternateText="EcoSun" />
      <dx:ASPxLabel ID="ASPxLabel1" runat="server" Text="Meno:" />
      <dx:ASPxTextBox ID="ASPxTextBoxLoginMeno" runat="server" />
      <dx:ASPxLabel ID="ASPxLabel2" runat="server" Text="Heslo:" />
      <dx:ASPxTextBox ID="ASPxTextBoxHeslo" runat="server" TextMode="Password" />
      <dx:ASPxButton ID="ASPxButtonPrihlasit" runat="server" Text="Prihlásiť" />
      <dx:ASPxLabel ID="ASPxLabelDemo" runat="server" Text="DEMO" Visible="false" />
    </dx:ASPxRoundPanel>
  </form>
</body>
</html>
