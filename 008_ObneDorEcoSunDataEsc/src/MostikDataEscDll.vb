' Written from its callers: 039's modMain registers it as the Esc data bridge (eAplikaciaTypEcosun.EscDll);
' like the other module bridges (MostikDataPuDll, MostikDataEswDll) it runs the module's initialisation.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class MostikDataEscDll
    Inherits MostikDataEsc

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        ' The base data is initialised first, then the business-trip module's data.
        MyBase.InitData(lAplikaciaData, lenRocne)
        InicializaciaESC.VytvorData(lAplikaciaData, lenRocne)
        ' The trip code lists (meal allowances, permissions, holidays): nothing else calls DatoveFunkcieEsc's import.
        DatoveFunkcieEsc.ImportCiselnikovEsc(lAplikaciaData, Nothing, lenRocne)
    End Sub

End Class
