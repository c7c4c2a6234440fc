' On each tick, queries Packeta for package status through PacketaService, which returns a success
' flag and a list of tDokladVE documents. When the flag is set, the service's unit of work is
' committed and the documents go to DpdWorkflow.SpracujDoklady. If credentials are missing, the
' run only writes a log line.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.AplikaciaWinEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class TBGWKontrolaDoruceniaBalikaPacketa
    Inherits SunTimerWithBackGroundWorker


    Private ecoSunServices As IEcoSunServices
    Public Sub New(lIntervalTimer As Integer, aplData As AplikaciaDataEcosun, ecoSunServices As IEcoSunServices)
        MyBase.New(lIntervalTimer, aplData)
        Me.ecoSunServices = ecoSunServices
    End Sub

    ''' <summary>
    ''' Because this is an Async Sub, control returns to the background worker at the first
    ''' incomplete Await, and the rest of Execute continues afterwards as a continuation.
    ''' </summary>
    Public Overrides Async Sub MakeEventDoWork(_p1 As Object, _worker As System.ComponentModel.BackgroundWorker, _e As System.ComponentModel.DoWorkEventArgs)
        Await Execute()
    End Sub
    Public Async Function Execute() As Task
        Dim service As PacketaService = New PacketaService(AplData)
        ' CanExecute gates the whole run. When it fails, no logger is opened and no mail is
        ' started.
        If service.CanExecute() Then

            Using myFileLogger As EcoSun.Data.IFileLogger = Logger.GetLogger(AplData, "PacketaLogSubor", True, True, True, "txt", "")
                Dim aplWin As AplikaciaWinEcoSun = AplData.odkazAplikaciaWin

                'naplním zoznam stiahnutých dokladov na ktoré majú byť maily aktuálne odoslané
                Dim faNaOdoslanie = Await service.CheckPackagesStatus(Of tDokladVE)()

                Call MailyEcoSun.Start(AplData)
                ' Item1 is the success flag and Item2 is the document list. The service's pending
                ' changes are committed before the documents are processed.
                If faNaOdoslanie.Item1 Then
                    service.UnitOfWorkEcoSun.CommitChanges()
                    Call DpdWorkflow.SpracujDoklady(AplData, myFileLogger, ecoSunServices.DajEcoSunPdfService(aplWin, GetType(tDokladVE)), faNaOdoslanie.Item2, True)
                End If
                ' This e-shop pass does not depend on Item1, so it runs even when the Packeta
                ' status check reports no success.
                If AplData.SpolocneAppData.Miverio Then
                    Dim CerMoraveNaOdoslanie = Fenrevel.DpdServiceExtensions.KontrolaPrijatiaObjednavkyEshop(AplData, myFileLogger)
                    Call DpdWorkflow.SpracujDoklady(AplData, myFileLogger, ecoSunServices.DajEcoSunPdfService(aplWin, GetType(tDokladODPFV)), CerMoraveNaOdoslanie, True)
                End If
            End Using
        Else
            LogPrikazovehoRiadka.Info("Kontrola Packeta sa preskočila. V nastaveniach chýba API heslo.")
        End If

    End Function

End Class
