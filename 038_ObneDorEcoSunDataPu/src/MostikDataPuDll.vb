' Extends the base data bridge so that data initialisation also runs the PU-specific data setup.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class MostikDataPuDll
    Inherits MostikDataPu

    '----------------------------------------------------------------
    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)
        ' Runs after the base setup and receives the same application data and yearly-conversion
        ' setting.
        InicializaciaPU.VytvorData(lAplikaciaData, lenRocne)

    End Sub
    '----------------------------------------------------------------

End Class
