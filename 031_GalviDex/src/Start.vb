''' <summary>
''' Takes a command and a process ID, for example "restart 1234", and passes them to Restartovac. A
''' different argument count, a non-numeric ID or an unknown command does nothing.
''' </summary>
Module Start

    <STAThread>
    Sub Main(pCommandLineArgs As String())

        If pCommandLineArgs.Length = 2 AndAlso IsNumeric(pCommandLineArgs(1)) Then

            Dim lRestartovac As New Restartovac(Convert.ToInt32(pCommandLineArgs(1)))

            Select Case pCommandLineArgs(0).ToLower()
                Case "restart"
                    lRestartovac.Restart()
                Case "kill"
                    lRestartovac.Kill()
            End Select

        End If

    End Sub

End Module
