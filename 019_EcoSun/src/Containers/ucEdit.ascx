<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucEdit" %>
<%@ Register TagPrefix="uc" TagName="SunTitleEditPanel" Src="~/Containers/SunTitleEditPanel.ascx" %>
<uc:SunTitleEditPanel ID="SunTitleEditPanel1" runat="server" />
<es:bASPxLabelInfo ID="bASPxLabelInfo1" runat="server" />
<es:bAspxHiddenFieldTab ID="hfEditujem" runat="server" />
<es:bASPxGridViewEdit ID="grid" runat="server" EnableViewState="false" />
<dx:ASPxLoadingPanel ID="ASPxLoadingPanel1" runat="server" ClientInstanceName="panelloading" />
<dx:XpoDataSource ID="XpoDataSource1" runat="server" />
<es:bASPxPopupControl ID="ASPxPopupControl1" runat="server" />
<es:bASPxPopupControl ID="BASPxPopupControl1" runat="server" />
<es:bASPxPopupControl ID="BASPxPopupControl2" runat="server" />
<dx:ASPxCallback ID="callback" runat="server" />
