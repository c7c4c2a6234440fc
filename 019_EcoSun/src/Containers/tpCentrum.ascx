<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpCentrum" %>
<es:bASPxHyperLink ID="bASPxHyperLink1" runat="server" />
<es:bASPxHyperLink ID="bASPxHyperLink2" runat="server" />
<es:bASPxHyperLink ID="bASPxHyperLink3" runat="server" />
