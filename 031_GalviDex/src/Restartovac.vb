''' <summary>
''' Ends or relaunches the process with a given ID. Kill and Restart both find it through
''' ProcessNajdi, so an ID with no running process makes either call do nothing. Restart reads the
''' executable path, folder and, under Mono, the arguments before killing, then starts a new process
''' from them.
''' </summary>
Public Class Restartovac
    Private ReadOnly ProcessID As Integer

    Public Sub New(pProcessID As Integer)
        ProcessID = pProcessID
    End Sub

    Public Sub Kill()
        Dim lProcessWF = ProcessNajdi()
        If lProcessWF IsNot Nothing Then
            lProcessWF.Kill()
        End If
    End Sub

    Public Sub Restart()
        Dim lProcessWF = ProcessNajdi()

        If lProcessWF IsNot Nothing Then
            ' This is read before the process is killed below, and the new process is started from
            ' this path.
            Dim lCesta = lProcessWF.MainModule.FileName
            Dim lAdresar = IO.Path.GetDirectoryName(lCesta)
            Dim lArgumenty = String.Empty
            ' Under Mono the process file is mono itself: mono starts the program again with its command line, the
            ' program's .exe (the one mapped into the process) by its full path and its folder as working folder.
            If IO.File.Exists($"/proc/{ProcessID}/cmdline") AndAlso IO.Path.GetFileName(lCesta).StartsWith("mono") Then
                ' A maps line ending in "/opt/app/App.exe" is cut at its first slash to give that
                ' path. A line with no slash is kept whole. The result is Nothing if no entry ends
                ' in .exe.
                Dim lExe = IO.File.ReadLines($"/proc/{ProcessID}/maps").Select(Function(r) r.Substring(Math.Max(r.IndexOf("/"c), 0))).FirstOrDefault(Function(s) s.EndsWith(".exe", StringComparison.OrdinalIgnoreCase))
                ' The first argument, which is mono itself, is dropped. With cmdline "mono",
                ' "App.exe", "-x" the result is "/opt/app/App.exe" "-x".
                lArgumenty = String.Join(" ", IO.File.ReadAllText($"/proc/{ProcessID}/cmdline").TrimEnd(ChrW(0)).Split(ChrW(0)).Skip(1).Select(Function(a) """" & If(lExe IsNot Nothing AndAlso IO.Path.GetFileName(a) = IO.Path.GetFileName(lExe), lExe, a) & """"))
                If lExe IsNot Nothing Then lAdresar = IO.Path.GetDirectoryName(lExe)
            End If

            Kill()
            ProcessStart(lCesta, lAdresar, lArgumenty)
        End If

    End Sub

    ''' <summary>
    ''' Returns the process whose Id equals ProcessID, or Nothing if none matches.
    ''' </summary>
    Private Function ProcessNajdi() As Process
        Dim lReturn As Process = Nothing
        Dim lProcesy = Process.GetProcesses()

        For Each lProc In lProcesy
            If lProc.Id = ProcessID Then
                lReturn = lProc
                Exit For
            End If
        Next

        Return lReturn
    End Function

    Private Sub ProcessStart(pCesta As String, pAdresar As String, pArgumenty As String)
        Dim lProcess As New Process
        With lProcess.StartInfo
            .FileName = pCesta
            .Arguments = pArgumenty
            .WorkingDirectory = pAdresar
        End With
        lProcess.Start()
    End Sub

End Class
