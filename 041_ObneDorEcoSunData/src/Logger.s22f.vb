' s22f: written from its caller (Logger.GetLogger): the framework's file logger (029 SunLogger) given as the EcoSun
' data layer's own IFileLogger (041 declares the interface anew, so the framework's logger is not one of its kind).
Friend NotInheritable Class FileLoggerEcoSun
    Implements IFileLogger

    Private ReadOnly logger As ObneDor.Fw.Data.IFileLogger

    Sub New(pLogger As ObneDor.Fw.Data.IFileLogger)
        logger = pLogger
    End Sub

    ReadOnly Property FilePathName As String Implements IFileLogger.FilePathName
        Get
            Return logger.FilePathName
        End Get
    End Property

    Sub ReportInfo(ByVal message As String) Implements ILogger.ReportInfo
        logger.ReportInfo(message)
    End Sub

    Sub ReportError(ByVal message As String) Implements ILogger.ReportError
        logger.ReportError(message)
    End Sub

    Sub ReportError(ByVal ex As Exception) Implements ILogger.ReportError
        logger.ReportError(ex)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        logger.Dispose()
    End Sub
End Class
