<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/Forms/Testovanie.Master" Inherits="SelneRix.Web.TestovanieZmenaHesla" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderSelneRixMaster" runat="server">
  <sr:bASPxLabel ID="bASPxLabel1" runat="server" Text="Pôvodné heslo:" />
  <sr:bASPxTextBox ID="bASPxTextBoxPovodne" runat="server" TextMode="Password" />
  <sr:bASPxLabel ID="bASPxLabel2" runat="server" Text="Nové heslo:" />
  <sr:bASPxTextBox ID="bASPxTextBoxNove1" runat="server" TextMode="Password" />
  <sr:bASPxLabel ID="bASPxLabel3" runat="server" Text="Nové heslo znova:" />
  <sr:bASPxTextBox ID="bASPxTextBoxNove2" runat="server" TextMode="Password" />
  <sr:bASPxButton ID="bASPxButtonUlozit" runat="server" Text="Uložiť" />
  <sr:bASPxLabel ID="bASPxLabelVysledok" runat="server" Visible="false" />
</asp:Content>
