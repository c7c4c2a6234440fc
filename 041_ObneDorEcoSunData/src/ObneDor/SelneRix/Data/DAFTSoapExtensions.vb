' Captures the stream that ASP.NET web services pass to a SOAP extension, so that other code can
' read the raw SOAP message later. DAFTSoapExtension.ChainStream stores the stream in the module's
' single shared field and returns it unchanged. The module's functions then hand back either the
' stream itself or its text read from the start. Because the field is module-wide, each chained
' call overwrites the stream stored by the previous one.
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.Web.Services.Protocols

Namespace Global.ObneDor.EcoSun.Data
    Module DAFTSoapExtensions
    #Region " Vars "
        Private streamOriginal As Stream
    #End Region

    #Region " Methods "

        Public Sub setStreamOriginal(ByRef stream As Stream)
            streamOriginal = stream
        End Sub

        Public Function getStreamOriginal() As Stream
            Return streamOriginal
        End Function

        ''' <summary>
        ''' Rewinds the stream and reads it to the end as text. It returns an empty string when no
        ''' stream is stored or the stream holds no bytes.
        ''' </summary>
        Public Function getStreamChangedl() As String
            If streamOriginal IsNot Nothing AndAlso streamOriginal.Length > 0 Then
                streamOriginal.Position = 0 ' reset stream
                Return New StreamReader(streamOriginal).ReadToEnd()
            End If
            Return ""
        End Function

    #End Region

    End Module

    Public Class DAFTSoapExtension
        Inherits SoapExtension

    #Region " Methods "

        Public Overrides Function ChainStream(ByVal stream As Stream) As Stream
            ' Returning the same stream adds no buffering, so the message flows on untouched while
            ' a reference to it is kept.
            setStreamOriginal(stream)
            Return stream
        End Function

        Public Overrides Sub ProcessMessage(ByVal message As SoapMessage)

        End Sub

        ' The extension keeps no per-method or per-service data: it only remembers the original stream.
        Public Overrides Function GetInitializer(ByVal methodInfo As LogicalMethodInfo, ByVal attribute As SoapExtensionAttribute) As Object
            Return Nothing
        End Function

        Public Overrides Function GetInitializer(ByVal serviceType As Type) As Object
            Return Nothing
        End Function

        Public Overrides Sub Initialize(ByVal initializer As Object)

        End Sub

    #End Region

    End Class
End Namespace
