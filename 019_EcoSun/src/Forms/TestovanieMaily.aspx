<%@ Page Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.TestovanieMaily" %>
<!DOCTYPE html>
<html>
<head runat="server">
  <title>Testovanie - e-maily</title>
</head>
<body>
  <form id="form1" runat="server">
    <dx:ASPxGridView ID="ASPxGridView1" runat="server" DataSourceID="XpoDataSourceUzivatel" KeyFieldName="Oid" AutoGenerateColumns="false">
      <Columns>
        <dx:GridViewDataTextColumn FieldName="LoginMeno" />
        <dx:GridViewDataTextColumn FieldName="Mail" />
      </Columns>
    </dx:ASPxGridView>
    <dx:ASPxTextBox ID="ASPxTextBoxMaily" runat="server" />
    <sr:bASPxButton ID="bASPxButtonVybrat" runat="server" Text="Vybrať" AutoPostBack="false" />
    <sr:bASPxButton ID="bASPxButtonZrusit" runat="server" Text="Zrušiť" AutoPostBack="false" />
    <sr:bASPxLabel ID="bASPxLabel1" runat="server" Text="E-maily:" />
    <sr:bXpoDataSource ID="XpoDataSourceUzivatel" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
  </form>
</body>
</html>
