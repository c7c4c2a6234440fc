' Bridge for the Esc application type: the constructor sets typ, and InitData just calls
' MostikData's version.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class MostikDataEsc
    Inherits MostikData

    Public Sub New()
        MyBase.New()
        typ = eAplikaciaTyp.Esc
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

    End Sub
End Class
