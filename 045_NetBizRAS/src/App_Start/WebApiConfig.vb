Imports System.Reflection
Imports System.Web.Http
Imports System.Web.Http.Dispatcher

''' <summary> The controllers route themselves by their Route attributes. </summary>
Public Module WebApiConfig

    Public Sub Register(ByVal config As HttpConfiguration)
        ' The controllers are this application's own, so only its assembly is searched for them (Mono fails on
        ' some types of the libraries beside it in bin).
        config.Services.Replace(GetType(IAssembliesResolver), New AssembliesResolverAplikacie())
        config.MapHttpAttributeRoutes()
    End Sub

End Module

Friend Class AssembliesResolverAplikacie
    Implements IAssembliesResolver

    Public Function GetAssemblies() As ICollection(Of Assembly) Implements IAssembliesResolver.GetAssemblies
        Return {GetType(WebApiConfig).Assembly}
    End Function
End Class
