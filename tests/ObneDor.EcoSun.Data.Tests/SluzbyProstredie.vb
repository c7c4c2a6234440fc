Imports System.Net
Imports WebServers.StandIn

''' <summary>
''' T041bProstredie's data environment with 041's outside services on this machine: the ECB rate files, the Frankfurter
''' rate API, the Slovensko.Digital and FinStat registers, the SAPI-SK e-invoicing access point (stand-ins in stubs/WebServers/S13g041svc). Their addresses are written
''' in the code, so the process's web proxy setting points at a loopback proxy answering for their hosts.
''' </summary>
Public Class SluzbyProstredie
    Implements IDisposable

    Public ReadOnly Zaklad As New T041bProstredie()
    Public ReadOnly Ecb As New EcbServer()
    Public ReadOnly Frankfurter As New FrankfurterServer()
    Public ReadOnly Register As New SlovenskoDigitalServer()
    Public ReadOnly Finstat As New FinstatServer()
    Public ReadOnly Sapi As New SapiServer()
    Private ReadOnly Proxy As LoopbackProxy
    Private ReadOnly povodnyProxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub New()
        Proxy = New LoopbackProxy(Ecb, Frankfurter, Register, Finstat, Sapi, Zaklad.Ras)
        Environment.SetEnvironmentVariable("https_proxy", Proxy.Address.ToString())
        WebRequest.DefaultWebProxy = New WebProxy(Proxy.Address)
        ' The own organisation (the parameters' VlastnaOrganizacia), which a new document reads.
        Using uow As New UnitOfWorkEcoSun(App)
            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532", .ICDPH = "SK2020000001"}
            uow.CommitChanges()
            App.Nastavenia.Global.VlastnaOrganizacia = App.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
        End Using
    End Sub

    Public ReadOnly Property App As AplikaciaDataEcosun
        Get
            Return Zaklad.App
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = povodnyProxy
        Proxy.Dispose()
        Zaklad.Dispose()
    End Sub
End Class
