' Builds application data by passing straight to DatoveFunkciePU.ImportCiselnikovPU, which skips
' seeding during yearly conversions.
Imports ObneDor.Fw.Data

Public Class InicializaciaPU
    Public Shared Sub VytvorData(ByVal lAplikaciaData As AplikaciaData,
                                       ByVal lenRocne As eRocneKonverzie)
        DatoveFunkciePU.ImportCiselnikovPU(lAplikaciaData, lenRocne)

    End Sub
End Class
