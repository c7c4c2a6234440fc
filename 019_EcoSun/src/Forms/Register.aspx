<%@ Page Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.Register" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>Registrácia</title>
</head>
<body>
  <form id="form1" runat="server">
    <asp:CreateUserWizard ID="RegisterUser" runat="server">
      <WizardSteps>
        <asp:CreateUserWizardStep ID="RegisterUserWizardStep" runat="server" />
        <asp:CompleteWizardStep runat="server" />
      </WizardSteps>
    </asp:CreateUserWizard>
  </form>
</body>
</html>
