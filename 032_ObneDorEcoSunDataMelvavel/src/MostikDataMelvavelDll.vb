' Bridge class whose data initialization first runs the inherited setup, then imports this
' module's code lists using the conversion settings and yearly mode.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Public Class MostikDataMelvavelDll
    Inherits MostikDataMelvavel
    Public Sub New()
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lkonverzie As Konverzie, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)
        DatoveFunkcieMelvavel.ImportCiselnikovMelvavel(lAplikaciaData, lkonverzie, lenRocne)
    End Sub
End Class
