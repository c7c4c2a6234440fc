<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditPriloha" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<es:bASPxTextBox ID="bASPxTextBoxNazovSuboru" runat="server" XpoPole="NazovSuboru" />
<es:bASPxTextBox ID="bASPxTextBoxPopis" runat="server" XpoPole="Popis" />
<es:bASPxLabel ID="bASPxLabelPovodnaCesta" runat="server" />
<es:bASPxLabel ID="bASPxLabelVelkost" runat="server" />
<es:bASPxLabel ID="bASPxLabelTyp" runat="server" />
<es:bASPxButton ID="BASPxButtonDownload" runat="server" AutoPostBack="false" />
