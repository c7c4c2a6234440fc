' GalviDex.exe "restart <pid>" of a program that mono runs (as 039's ObneDor.EcoSun.exe runs here): the process file is
' mono itself, so the program must come back with its command line. The program is a copy of mono's C# shell under a
' unique name, started by a path relative to its folder; it runs while its stdin pipe stays open, and a restarted copy
' inherits GalviDex's stdin.
Public Class GalviDexMonoTests
    Implements IDisposable

    Private ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "gdm" & Guid.NewGuid().ToString("N").Substring(0, 8))
    Private ReadOnly Exe As String
    Private ReadOnly Spustene As New List(Of Process)

    Public Sub New()
        Directory.CreateDirectory(Adresar)
        Exe = Path.GetFileName(Adresar) & ".exe"
        File.Copy("/usr/lib/mono/4.5/csharp.exe", Path.Combine(Adresar, Exe))
    End Sub

    Private Function Spust(pSubor As String, pArgumenty As String, pAdresar As String) As Process
        Dim lInfo As New ProcessStartInfo(pSubor, pArgumenty) With {.WorkingDirectory = pAdresar,
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim lProces = Process.Start(lInfo)
        Spustene.Add(lProces)
        Return lProces
    End Function

    ' The command lines of the running copies of the program (mono with the program's .exe among its arguments).
    Private Function Kopie() As Dictionary(Of Integer, String())
        Dim lKopie As New Dictionary(Of Integer, String())
        For Each lProces In Process.GetProcesses()
            Try
                Dim lRiadok = File.ReadAllText($"/proc/{lProces.Id}/cmdline").TrimEnd(ChrW(0)).Split(ChrW(0))
                If lRiadok.Any(Function(a) a.EndsWith(Exe)) Then lKopie(lProces.Id) = lRiadok
            Catch
            End Try
        Next
        Return lKopie
    End Function

    <Fact>
    Public Sub Restart_ProgramPodMonom_SpustiHoZnovaSJehoPrikazovymRiadkom()
        Dim lCiel = Spust("mono", "--debug " & Exe, Adresar)
        Threading.Thread.Sleep(1000)
        Dim lGalviDex = Spust("mono", $"""{GetType(Restartovac).Assembly.Location}"" restart {lCiel.Id}", Path.GetTempPath())
        Assert.True(lGalviDex.WaitForExit(30000))
        Assert.True(lCiel.WaitForExit(5000))
        Dim lNova As KeyValuePair(Of Integer, String()) = Nothing
        For i = 1 To 100
            lNova = Kopie().FirstOrDefault(Function(k) k.Key <> lCiel.Id)
            If lNova.Value IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(lNova.Value)
        Assert.Equal({"--debug", Path.Combine(Adresar, Exe)}, lNova.Value.Skip(1))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each lId In Kopie().Keys
            Try
                Process.GetProcessById(lId).Kill()
            Catch
            End Try
        Next
        For Each lProces In Spustene
            Try
                If Not lProces.HasExited Then lProces.Kill()
            Catch
            End Try
        Next
        Directory.Delete(Adresar, True)
    End Sub
End Class
