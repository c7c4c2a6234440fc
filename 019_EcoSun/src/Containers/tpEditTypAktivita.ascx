<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditTypAktivita" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxLabel ID="BASPxLabel1" runat="server" />
<es:bASPxTextBox ID="BASPxTextBoxNazov" runat="server" XpoPole="Nazov" />
<es:bXpoDataSource ID="XpoDataSourceTypAktivity" runat="server" TypeName="ObneDor.EcoSun.Data.tTypAktivity" />
