' Runs this module's own data initialization: VytvorData creates a fresh nested helper on each
' call and hands both arguments unchanged to its import routine.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

''' <summary>
''' Creates this module's data, called from MostikDataFenrevelDll.InitData after the base data.
''' </summary>
Public Class InicializaciaFenrevel

#Region "Základné triedy"

    Public Class DatoveFunkcieOasis

#Region "Funkcie pre DBN"
        Public Sub New()
        End Sub

        Public Sub ImportCiselnikovOasis(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)

        End Sub

#End Region

    End Class

#End Region

    Public Sub New()

    End Sub

    Public Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        Dim data As New DatoveFunkcieOasis

        data.ImportCiselnikovOasis(lAplikaciaData, lenRocne)

        data = Nothing
    End Sub

End Class
