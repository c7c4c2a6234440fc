<%@ Application Inherits="EcoSunRAS.WebApiApplication" %>
