<%@ Application Inherits="SelneRix.Web.Global_asax" %>
