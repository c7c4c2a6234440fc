<%@ Page Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.frmNastavenia" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>Nastavenia</title>
</head>
<body>
  <form id="form1" runat="server">
    <es:bASPxLabel ID="bASPxLabelSkin" runat="server" Text="Vzhľad:" />
    <es:bASPxComboBox ID="bASPxComboBoxSkin" runat="server" />
    <es:bASPxLabel ID="bASPxLabelFont" runat="server" Text="Písmo:" />
    <es:bASPxComboBox ID="bASPxComboBoxFont" runat="server" />
    <es:bASPxLabel ID="bASPxLabel1" runat="server" Text="Databáza:" />
    <es:bASPxLabel ID="bASPxLabel2" runat="server" />
    <es:bASPxButton ID="bASPxButtonUlozit" runat="server" Text="Uložiť" />
  </form>
</body>
</html>
