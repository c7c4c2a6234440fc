Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Shared data routines for the MELVAVEL module.
''' </summary>
Public Class DatoveFunkcieMelvavel


    Public Shared Sub ImportCiselnikovMelvavel(ByVal lAplikaciaData As AplikaciaData, ByVal lkonverzie As Konverzie, ByVal lenRocne As eRocneKonverzie)
    End Sub


End Class
