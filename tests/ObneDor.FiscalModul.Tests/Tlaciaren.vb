Imports System.Net
Imports System.Net.Sockets

' Starts stubs/EFoxPrinter (the EFox printer on its LAN port) on a free loopback port for one test
' and stops it after.
Public NotInheritable Class Tlaciaren
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly Proces As Process

    Public Sub New(Druh As String)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim Host = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "EFoxPrinter", "bin", "Release", "EFoxPrinterHost.exe"))
        Proces = Process.Start(New ProcessStartInfo("mono", $"""{Host}"" {Port} {Druh}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Proces.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proces.HasExited Then Proces.Kill()
        Proces.WaitForExit()
        Proces.Dispose()
    End Sub
End Class
