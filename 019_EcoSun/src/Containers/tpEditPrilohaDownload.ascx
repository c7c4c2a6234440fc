<%@ Control Language="C#" AutoEventWireup="false" Inherits="EcoSun.Web.tpEditPrilohaDownload" %>
