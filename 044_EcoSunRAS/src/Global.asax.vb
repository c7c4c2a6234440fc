Imports System.Web.Http

''' <summary> The application's start: Web API configured once, as the host starts the application. </summary>
Public Class WebApiApplication
    Inherits System.Web.HttpApplication

    Protected Sub Application_Start()
        GlobalConfiguration.Configure(AddressOf WebApiConfig.Register)
    End Sub

End Class
