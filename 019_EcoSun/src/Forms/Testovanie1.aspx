<%@ Page Language="C#" AutoEventWireup="false" MasterPageFile="~/Forms/Testovanie.Master" Inherits="SelneRix.Web.Testovanie1" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolderSelneRixMaster" runat="server" />
