' Bridge for the Vtz application type: the constructor sets typ, and InitData just calls
' MostikData's version.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class MostikDataVtz
    Inherits MostikData

    Public Sub New()
        MyBase.New()
        typ = eAplikaciaTyp.Vtz
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

    End Sub
End Class
