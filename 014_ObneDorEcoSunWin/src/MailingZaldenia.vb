' A timer-driven background job that emails an HTML overview of turnover drops for the previous
' calendar month. On each tick it checks for a marker file named after that month and year. If the
' marker is missing and the shared application data is not in use by another thread, it runs
' ImportVsetko, builds the report and sends it to the recipients read from Zaldenia.dat. It writes
' the marker only after a successful send, so a failed send is retried on a later tick.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO


Public Class MailingZaldenia
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable
    Private Const PredmetEmailu As String = "Prehľad poklesu v obratoch"

    Private UOW As UnitOfWorkEcoSun
    Private lAplData As AplikaciaDataEcosun
    Private CestaKontrolnychSuborov As String
    Private emailyAdresanti() As String
    Private importFaktur As ImportZaldenia

    ''' <summary>
    ''' The report month and year are fixed when the object is created and do not advance while it
    ''' keeps running.
    ''' </summary>
    Private obdobiePrehladu As Integer
    Private rokPrehladu As Integer
    Public spustenie As Date
    Public Sub New(lIntervalTimer As Integer, AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
        lAplData = AplData
        UOW = New UnitOfWorkEcoSun(lAplData)
        CestaKontrolnychSuborov = Path.Combine(lAplData.Cesty.Adresar, "EmailyPoklesObratov")
        ' Recipients are the first line of Zaldenia.dat, separated by semicolons. A missing
        ' line yields one empty recipient; a missing file throws here.
        emailyAdresanti = DajUdajeZoSuboru(Path.Combine(lAplData.Cesty.Adresar, "Zaldenia.dat"), 1).Split(";"c)
        spustenie = Now
        Dim lnmRok = Date.Now.Year
        Dim lnmMesiac = Date.Now.Month
        ' Month 1 of year Y reports period 12 of Y-1; month 5 of Y reports period 4 of Y.
        If lnmMesiac = 1 Then
            rokPrehladu = lnmRok - 1
            obdobiePrehladu = 12
        Else
            rokPrehladu = lnmRok
            obdobiePrehladu = lnmMesiac - 1
        End If
    End Sub
    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)


        Subory.AdresarKontrolaVytvor(CestaKontrolnychSuborov, True)


        ' The marker path is "PO" followed by the period and year with no separator.
        If Not ObneDor.Fw.Base.Subory.SubrKontrola(Path.Combine(CestaKontrolnychSuborov, "PO" & obdobiePrehladu & rokPrehladu)) Then ' maily sa odosielaju len raz za prehlad

            ' VyuzivaneThreadom marks the shared application data as busy; if it is already set,
            ' this tick does nothing and a later tick tries again.
            If Not lAplData.VyuzivaneThreadom Then
                lAplData.VyuzivaneThreadom = True
                importFaktur = New ImportZaldenia(lAplData, True)
                importFaktur.ImportVsetko()
                Dim telo As String = GeneratorPoklesuObratov.VratHtmlTelo(GeneratorPoklesuObratov.DajZoznamPoklesovPreMail(UOW, lAplData, obdobiePrehladu, True), obdobiePrehladu, rokPrehladu)
                ' Item1 of the returned tuple is the success flag; the CC and BCC arguments are
                ' one-element arrays holding an empty string.
                Dim uspech As Boolean = ObneDor.EcoSun.Data.MailyEcoSun.PosliNaPozadi(emailyAdresanti, {String.Empty}, {String.Empty}, PredmetEmailu, telo, eMailyFormatTela.HTML, eMailySposobOdoslania.gMAIL, Nothing).Item1
                If uspech Then
                    ObneDor.Fw.Base.Subory.StrToFile("Mail bol odoslaný automatom", Path.Combine(CestaKontrolnychSuborov, "PO" & obdobiePrehladu & rokPrehladu), False, "")
                End If

                lAplData.VyuzivaneThreadom = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the given 1-based line of the file, or an empty string if the file has fewer lines.
    ''' </summary>
    Private Function DajUdajeZoSuboru(cesta As String, riadokVSubore As Integer) As String
        Using sr = New StreamReader(cesta)
            For i = 1 To riadokVSubore - 1
                If sr.ReadLine() Is Nothing Then
                    Return String.Empty
                End If
            Next

            Dim rowRessult = sr.ReadLine()
            If rowRessult Is Nothing Then
                Return String.Empty
            End If
            Return rowRessult
        End Using
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region


End Class
