''' <summary>
''' Loggers must be disposed. Errors can be reported as text or as an exception.
''' </summary>
Public Interface ILogger
  Inherits IDisposable

  Sub ReportInfo(ByVal message As String)
  Sub ReportError(ByVal message As String)
  Sub ReportError(ByVal ex As Exception)

End Interface
