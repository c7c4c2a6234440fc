<%@ Page Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.frmAbout" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>O programe</title>
</head>
<body>
  <p>EcoSun CRM</p>
</body>
</html>
