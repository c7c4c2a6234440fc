Imports WebServers.StandIn

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The outside servers of the mail and SMS jobs, started on 127.0.0.1 for this test assembly:
''' the process's proxy setting points at the loopback proxy, and Gmail's SMTP name at the
''' local SMTP server. Both settings are removed when the tests end.
''' </summary>
Public NotInheritable Class Servery
    Implements IDisposable

    Public ReadOnly Graph As New GraphServer
    Public ReadOnly Google As New GoogleServer
    Public ReadOnly BulkGate As New BulkGateServer
    Public ReadOnly Proxy As LoopbackProxy
    Public ReadOnly Smtp As SmtpServer

    Public Sub New()
        Proxy = New LoopbackProxy(Graph, Google, BulkGate)
        Smtp = New SmtpServer("smtp.gmail.com", AddressOf Google.IsValid)
        Environment.SetEnvironmentVariable("https_proxy", Proxy.Address.ToString())
        Environment.SetEnvironmentVariable("REBEX_SMTP_REDIRECT", $"smtp.gmail.com=127.0.0.1:{Smtp.Port}")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("https_proxy", Nothing)
        Environment.SetEnvironmentVariable("REBEX_SMTP_REDIRECT", Nothing)
        Proxy.Dispose()
        Smtp.Dispose()
    End Sub
End Class

<CollectionDefinition("Servery")>
Public Class ServeryKolekcia
    Implements ICollectionFixture(Of Servery)
End Class
