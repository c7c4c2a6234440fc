''' <summary>
''' Rozhranie definujúce logger zapisujúci do súboru.
''' </summary>
Public Interface IFileLogger
    Inherits ILogger

    ''' <summary>
    ''' Read-only, so callers can read the path but cannot set it through this contract.
    ''' </summary>
    ReadOnly Property FilePathName() As String
End Interface
