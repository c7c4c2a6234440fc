<%@ Control Language="C#" AutoEventWireup="false" Inherits="SelneRix.Web.tpEditSprava" %>
<%@ Register TagPrefix="uc" TagName="ucEditMenuControl" Src="~/Containers/ucEditMenuControl.ascx" %>
<uc:ucEditMenuControl ID="EditMenu1" runat="server" />
<sr:bASPxGridLookup ID="bASPxGridLookup2" runat="server" XpoPole="Prijemca" KeyFieldName="Oid" DataSourceID="XpoDataSourceKomu"><Columns><dx:GridViewDataTextColumn FieldName="Oid" /></Columns></sr:bASPxGridLookup>
<sr:bASPxComboBox ID="ASPxComboBoxPriorita" runat="server" XpoPole="Priorita" />
<sr:bASPxCheckBox ID="BASPxCheckBoxPoslatMailom" runat="server" XpoPole="Mailom" />
<sr:bASPxMemo ID="bASPxMemo2" runat="server" XpoPole="Popis" />
<sr:bXpoDataSource ID="XpoDataSourceKomu" runat="server" TypeName="ObneDor.Fw.Data.tUzivatel" />
