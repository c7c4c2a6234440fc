''' <summary>
''' Log of the Yeastar client (also used by the call popups in EcoSun.Win). Every line goes to
''' System.Diagnostics.Trace with its time and level, so it reaches whatever listener the program
''' has joined there (TraceToInfo).
''' </summary>
Public NotInheritable Class YeastarLogger

    Private Sub New()
    End Sub

    Public Shared Sub Debug(message As String)
        Zapis("DEBUG", message, Nothing)
    End Sub

    Public Shared Sub Info(message As String)
        Zapis("INFO", message, Nothing)
    End Sub

    Public Shared Sub Warn(message As String)
        Zapis("WARN", message, Nothing)
    End Sub

    Public Shared Sub [Error](message As String, ex As Exception)
        Zapis("ERROR", message, ex)
    End Sub

    Private Shared Sub Zapis(uroven As String, message As String, ex As Exception)
        Dim riadok = $"{DateTime.Now:yyyy-MM-dd HH:mm:ss.fff} [{uroven}] {message}"
        If ex IsNot Nothing Then riadok &= $" {ex.GetType().Name}: {ex.Message}"
        Trace.WriteLine(riadok, "Yeastar")
    End Sub
End Class
