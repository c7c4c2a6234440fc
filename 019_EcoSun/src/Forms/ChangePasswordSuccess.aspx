<%@ Page Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ChangePasswordSuccess" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>Zmena hesla</title>
</head>
<body>
  <p>Heslo bolo zmenené.</p>
</body>
</html>
