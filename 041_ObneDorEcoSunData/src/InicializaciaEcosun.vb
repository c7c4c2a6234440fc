' Entry point that hands the application data, the conversion object and both option values
' unchanged to DatoveFunkcieEcosun.ImportCiselnikovEcosun.
Imports ObneDor.Fw.Data

Public Class InicializaciaEcosun
    Public Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lkonverzie As Konverzie, lenRocne As eRocneKonverzie, naplnenieCiselnikov As eNaplnenieCiselnikov)
        DatoveFunkcieEcosun.ImportCiselnikovEcosun(lAplikaciaData, lkonverzie, lenRocne, naplnenieCiselnikov)
    End Sub

End Class
