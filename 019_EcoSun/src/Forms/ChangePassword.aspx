<%@ Page Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ChangePassword" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>Zmena hesla</title>
</head>
<body>
  <form id="form1" runat="server">
    <asp:ChangePassword ID="ChangeUserPassword" runat="server" CancelDestinationPageUrl="~/default.aspx" SuccessPageUrl="~/Forms/ChangePasswordSuccess.aspx" />
  </form>
</body>
</html>
