' Every 3000 ms, this runs the e-invoice demo registration helper in the background. Web-app
' instances are skipped.
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.KodType
Imports ObneDor.EcoSun.Win.AplikaciaWinEcoSun
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class TBGWEfakturaDemoRegistracia
    Inherits SunTimerWithBackGroundWorker

    Private Const intervalTimerMiliSeconds As Integer = 3000


    Public Sub New(ADE As AplikaciaDataEcosun)
        MyBase.New(intervalTimerMiliSeconds, ADE)
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)

        Dim TBGWNastalyCasRegistracie As Boolean = False

        Try
            ' In a web application the tick does nothing.
            If AplData.SpolocneAppData.JeWebApp Then Exit Sub

            Dim Helper As EswEFakturaDemoRegistraciaHelper = New EswEFakturaDemoRegistraciaHelper(AplData, Nothing)
            Helper.Registruj(Nothing)

        Catch ex As Exception
            Call GlobalDataError.WriteErrorLog(ex, AplData)
        End Try

    End Sub


End Class
