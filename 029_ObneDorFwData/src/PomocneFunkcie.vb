''' <summary>
''' Helpers shared by long-running jobs. ProgressCancelled is the process-wide cancel flag that a
''' progress window sets and the running job (conversion, archiving, export) reads and clears.
''' </summary>
Public Class PomocneFunkcie
    Public Shared Property ProgressCancelled As Boolean
End Class
