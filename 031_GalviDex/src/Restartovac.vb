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
            Dim lCesta = lProcessWF.MainModule.FileName
            Dim lAdresar = IO.Path.GetDirectoryName(lCesta)

            ' The path and folder are read before the kill, because an ended process's module can
            ' no longer be read. Kill looks the process up again and does not wait for it to exit.
            Kill()
            ProcessStart(lCesta, lAdresar)
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing when no running process has this ID.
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

    Private Sub ProcessStart(pCesta As String, pAdresar As String)
        Dim lProcess As New Process
        With lProcess.StartInfo
            .FileName = pCesta
            .WorkingDirectory = pAdresar
        End With
        lProcess.Start()
    End Sub

End Class
