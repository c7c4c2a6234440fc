Imports System.Web.Http

''' <summary> The controllers route themselves by their Route attributes. </summary>
Public Module WebApiConfig

    Public Sub Register(ByVal config As HttpConfiguration)
        config.MapHttpAttributeRoutes()
    End Sub

End Module
