' On each timer tick, checks DPD parcel deliveries and processes the resulting documents through
' DpdWorkflow.SpracujDoklady. A PDF service for tDokladVE is used for this step. A second pass for
' e-shop orders runs only when a setting is enabled. Both passes share one file logger.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.AplikaciaWinEcoSun
Imports ObneDor.Fw.Data

Public Class TBGWKontrolaDoruceniaBalikaDPD
    Inherits SunTimerWithBackGroundWorker


    Private ecoSunServices As IEcoSunServices
    Public Sub New(lIntervalTimer As Integer, aplData As AplikaciaDataEcosun, ecoSunServices As IEcoSunServices)
        MyBase.New(lIntervalTimer, aplData)
        Me.ecoSunServices = ecoSunServices
    End Sub

    ''' <summary>
    ''' The worker arguments are not used, and all the work happens in Execute.
    ''' </summary>
    Public Overrides Sub MakeEventDoWork(_p1 As Object, _worker As System.ComponentModel.BackgroundWorker, _e As System.ComponentModel.DoWorkEventArgs)
        Call Execute()
    End Sub
    Public Sub Execute()
        ' The logger lives for the whole run, so both passes write to the same log file.
        Using myLogger As EcoSun.Data.IFileLogger = Logger.GetLogger(AplData, "DpdLogSubor", True, True, True, "txt", "")
            Dim aplWin As AplikaciaWinEcoSun = AplData.odkazAplikaciaWin

            ' Mailing is started before either check, so SpracujDoklady can send mail for the
            ' documents it receives.
            Call MailyEcoSun.Start(AplData)
            ' The documents returned by the delivery check are passed straight to SpracujDoklady
            ' without further filtering.
            Dim faNaOdoslanie = Fenrevel.DpdServiceExtensions.KontrolaDoruceniaBalika(AplData, myLogger)
            Call DpdWorkflow.SpracujDoklady(AplData, myLogger, ecoSunServices.DajEcoSunPdfService(aplWin, GetType(tDokladVE)), faNaOdoslanie, True)
            ' The e-shop order check runs only when Miverio is set. It uses a PDF service for
            ' tDokladODPFV rather than tDokladVE.
            If AplData.SpolocneAppData.Miverio Then
                Dim CerMoraveNaOdoslanie = Fenrevel.DpdServiceExtensions.KontrolaPrijatiaObjednavkyEshop(AplData, myLogger)
                Call DpdWorkflow.SpracujDoklady(AplData, myLogger, ecoSunServices.DajEcoSunPdfService(aplWin, GetType(tDokladODPFV)), CerMoraveNaOdoslanie, True)
            End If
        End Using
    End Sub

End Class
