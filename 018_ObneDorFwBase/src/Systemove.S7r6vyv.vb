' Written from its caller (014 frmVyvojar.2, button cmdPrepniProcess): brings the window of a running process to the front.
Partial Public Module Systemove

    ''' <summary>
    ''' Brings the main window of the first running process with this name (without ".exe") to the front, as
    ''' PrepniAplikaciu does for a window title; nothing happens when no such process has a window.
    ''' </summary>
    Public Sub PrepniProcess(ByVal nazovProcesu As String)
        For Each proces In Process.GetProcessesByName(nazovProcesu)
            Try
                If proces.MainWindowHandle <> IntPtr.Zero Then
                    Microsoft.VisualBasic.Interaction.AppActivate(proces.Id)
                    Exit For
                End If
            Catch ex As ArgumentException
                ' The process has ended or has no window to activate.
            End Try
        Next
    End Sub
End Module
