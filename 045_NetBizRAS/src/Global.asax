<%@ Application Inherits="NetBizRAS.WebApiApplication" %>
