' GalviDex.exe is run as 014's VyuzitieCpuVarovanie runs it: "restart|kill <pid>".
' The target is a copy of cat under a unique name: it runs while its stdin pipe stays open,
' so a restarted copy (which inherits GalviDex's stdin) keeps running and can be found by name.
Public Class GalviDexTests
    Implements IDisposable

    Private ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "gdx" & Guid.NewGuid().ToString("N").Substring(0, 8))
    Private ReadOnly Meno As String
    Private ReadOnly Spustene As New List(Of Process)

    Public Sub New()
        Directory.CreateDirectory(Adresar)
        Meno = Path.GetFileName(Adresar)
        File.Copy("/bin/cat", Path.Combine(Adresar, Meno))
    End Sub

    Private Function Spust(pSubor As String, ParamArray pArgumenty As String()) As Process
        Dim lInfo As New ProcessStartInfo(pSubor, String.Join(" ", pArgumenty)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim lProces = Process.Start(lInfo)
        Spustene.Add(lProces)
        Return lProces
    End Function

    Private Function GalviDex(ParamArray pArgumenty As String()) As Process
        Dim lExe = GetType(Restartovac).Assembly.Location
        Dim lProces = Spust("mono", {lExe}.Concat(pArgumenty).ToArray())
        Assert.True(lProces.WaitForExit(30000))
        Return lProces
    End Function

    Private Function Kopie() As Integer()
        Return Process.GetProcessesByName(Meno).Select(Function(p) p.Id).ToArray()
    End Function

    Private Shared Function Cakaj(pPodmienka As Func(Of Boolean)) As Boolean
        For i = 1 To 100
            If pPodmienka() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return pPodmienka()
    End Function

    <Fact>
    Public Sub Restart_UkonciProcesASpustiJehoProgramZnova()
        Dim lCiel = Spust(Path.Combine(Adresar, Meno))
        GalviDex("restart", lCiel.Id.ToString())
        Assert.True(lCiel.WaitForExit(5000))
        Assert.True(Cakaj(Function() Kopie().Any(Function(id) id <> lCiel.Id)))
    End Sub

    <Fact>
    Public Sub Kill_UkonciProces()
        Dim lCiel = Spust(Path.Combine(Adresar, Meno))
        GalviDex("KILL", lCiel.Id.ToString())
        Assert.True(lCiel.WaitForExit(5000))
        Threading.Thread.Sleep(300)
        Assert.Empty(Kopie())
    End Sub

    ' Start.Main: anything but an action and a numeric id does nothing, an unknown action is ignored.
    <Fact>
    Public Sub ChybajuciAleboZlyArgument_ProcesNechaBezZmeny()
        Dim lCiel = Spust(Path.Combine(Adresar, Meno))
        Dim lZle = {New String() {}, New String() {"kill"}, New String() {"kill", "abc"}, New String() {"stop", lCiel.Id.ToString()}}
        For Each lArgumenty In lZle
            Assert.Equal(0, GalviDex(lArgumenty).ExitCode)
        Next
        Assert.False(lCiel.HasExited)
        Assert.Equal({lCiel.Id}, Kopie())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each lId In Kopie()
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
