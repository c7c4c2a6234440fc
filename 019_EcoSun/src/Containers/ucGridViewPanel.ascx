<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.ucGridViewPanel" %>
<%@ Register TagPrefix="uc" TagName="SunTitlePanel" Src="~/Containers/SunTitlePanel.ascx" %>
<uc:SunTitlePanel ID="SunTitlePanel1" runat="server" />
<dx:ASPxMenu ID="ASPxMenu1" runat="server" ClientSideEvents-ItemClick="function(s,e){switch(e.item.name){" />
<es:bASPxLabelInfo ID="bASPxLabelInfo2" runat="server" />
<es:bASPxGridView ID="ASPxGridViewSun" runat="server" ClientInstanceName="grid" DataSourceID="XpoDataSourceSun" />
<dx:ASPxCallback ID="ASPxCallback1" runat="server" />
<es:bXpoDataSource ID="XpoDataSourceSun" runat="server" />
<dx:ASPxPopupMenu ID="pmColumnMenu" runat="server" />
