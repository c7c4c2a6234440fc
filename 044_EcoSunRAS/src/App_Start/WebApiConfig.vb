Imports System.Reflection
Imports System.Web.Http
Imports System.Web.Http.Dispatcher

''' <summary>
''' The controllers route themselves by their Route attributes. Web API looks for them in this application's own
''' assembly only: scanning every assembly of bin/ stops Mono here (its type check overflows the stack on
''' ZstdSharp.Unsafe.Methods, which the MySQL client brings along).
''' </summary>
Public Module WebApiConfig

    Public Sub Register(ByVal config As HttpConfiguration)
        config.Services.Replace(GetType(IAssembliesResolver), New AssembliesAplikacie)
        config.MapHttpAttributeRoutes()
    End Sub

    Private Class AssembliesAplikacie
        Implements IAssembliesResolver
        Public Function GetAssemblies() As ICollection(Of Assembly) Implements IAssembliesResolver.GetAssemblies
            Return New List(Of Assembly) From {GetType(WebApiConfig).Assembly}
        End Function
    End Class

End Module
