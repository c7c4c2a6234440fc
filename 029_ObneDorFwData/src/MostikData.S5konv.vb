' Written from its callers (041's MostikData* bridges set it in their constructors): the application
' module the data bridge serves, as the window bridges (036 MostikWin) keep it.
Partial Public Class MostikData

    Public typ As eAplikaciaTyp

End Class
