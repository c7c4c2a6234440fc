Public Interface IFileLogger
  Inherits ILogger

  ''' <summary>
  ''' Path and name of the log file.
  ''' </summary>
  ReadOnly Property FilePathName As String

End Interface
