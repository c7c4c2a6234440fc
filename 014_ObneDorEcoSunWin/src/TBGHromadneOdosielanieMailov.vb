' Runs on a timer tick to mail today's invoices. It loads tDokladVE records marked as FA whose
' DatumDanPln falls on the current date and whose MailFA flag is still False. It logs how many
' were found, starts the mail subsystem, and hands the list to DpdWorkflow.SpracujDoklady together
' with a PDF service for tDokladVE.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.AplikaciaWinEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class TBGHromadneOdosielanieMailov
    Inherits SunTimerWithBackGroundWorker


    Private ecoSunServices As IEcoSunServices
    ''' <summary>
    ''' The interval goes to the base timer. The services object is kept so Execute can ask it for a
    ''' PDF service on each run.
    ''' </summary>
    Public Sub New(lIntervalTimer As Integer, aplData As AplikaciaDataEcosun, ecoSunServices As IEcoSunServices)
        MyBase.New(lIntervalTimer, aplData)
        Me.ecoSunServices = ecoSunServices
    End Sub

    Public Overrides Sub MakeEventDoWork(_p1 As Object, _worker As System.ComponentModel.BackgroundWorker, _e As System.ComponentModel.DoWorkEventArgs)
        Call Execute()
    End Sub

    ''' <summary>
    ''' Comparing DatumDanPln.Date with Today ignores the time of day, so a record dated today at
    ''' 14:30 still matches. The list may be empty, and that case is only logged.
    ''' </summary>
    Private Function VratFaNaOdoslanie(myLogger As EcoSun.Data.ILogger) As List(Of tDokladVE)

        Dim uow As New UnitOfWorkEcoSun(AplData)
        Dim queryFA As New DevExpress.Xpo.XPQuery(Of tDokladVE)(uow)

        Dim zoznam As List(Of tDokladVE)
        zoznam = Aggregate d In queryFA _
            Where d.DatumDanPln.Date = Today AndAlso _
            d.MailFA = False AndAlso _
            d.FA _
            Into ToList

        If zoznam IsNot Nothing AndAlso zoznam.Count > 0 Then
            Call myLogger.ReportInfo($"Hmomadné odososielanie mailov. Počet načítaných faktúr na odoslanie {zoznam.Count}")
            Call myLogger.ReportInfo($"Začiatok odosielania:{Now}")
        Else
            Call myLogger.ReportInfo("Žiadne FA na odoslanie")
        End If

        Return zoznam
    End Function

    Public Sub Execute()
        ' The Using block disposes the file logger even if loading or processing throws.
        Using myLogger As EcoSun.Data.IFileLogger = Logger.GetLogger(AplData, "HromadneMailyDrarolin", True, True, True, "txt", "")
            Dim aplWin As AplikaciaWinEcoSun = AplData.odkazAplikaciaWin ' priradím pretypovanú hodnotu

            ' The invoices are loaded before mailing is started, and the list goes to
            ' SpracujDoklady even when it is empty.
            Dim zoznam As List(Of tDokladVE) = VratFaNaOdoslanie(myLogger)
            Call MailyEcoSun.Start(AplData)
            Call DpdWorkflow.SpracujDoklady(AplData, myLogger, ecoSunServices.DajEcoSunPdfService(aplWin, GetType(tDokladVE)), zoznam, True)
        End Using
    End Sub

End Class
