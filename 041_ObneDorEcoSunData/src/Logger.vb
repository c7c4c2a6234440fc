' Supplies IFileLogger instances: GetLogger passes all its file-naming options unchanged to
' SunLogger.GetLogger and wraps the returned logger in FileLoggerEcoSun.
Imports ObneDor.Fw.Data

Public Module Logger
    Public Function GetLogger(appData As AplikaciaData, Optional fileName As String = "LogSubor", Optional postfixtime As Boolean = True, Optional postfixDate As Boolean = True, Optional oddelovatPodciarknikom As Boolean = True,
Optional filePostfix As String = "txt", Optional dir As String = "") As IFileLogger

        Return New FileLoggerEcoSun(SunLogger.GetLogger(appData, fileName, postfixtime, postfixDate, oddelovatPodciarknikom,
filePostfix, dir))

    End Function
End Module
