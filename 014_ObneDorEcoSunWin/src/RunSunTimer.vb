' Runs background and interactive imports for the current user. ImportTicketWorker lets its base
' class drive MakeEventDoWork and imports tickets only when the shared Ticket flag is on and the
' logged-in user is the configured TicketUser. ImportDochadzku creates an ImportDochadzkaZenrilio
' per call, sets its month and year, runs the import steps and routes the importer's Informuj
' events to one shared handler that shows messages or splash progress. Option Compare Text makes
' every string comparison here ignore case.
Option Compare Text

Public Class ImportTicketWorker
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Public Sub New(lIntervalTimer As Integer, AplData As Data.AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub


    ''' <summary>
    ''' Both checks must pass, or the method returns without doing anything. Because comparison
    ''' ignores case, a LoginMeno of "Admin" matches a TicketUser of "admin", and ImportTicket then
    ''' receives the worker and the application data.
    ''' </summary>
    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        If AplData.SpolocneAppData.Ticket = True Then
            If AplData.AktualnyUzivatel.LoginMeno = AplData.SpolocneAppData.TicketUser Then
                ImportTicket(worker, AplData)
            End If
        End If
    End Sub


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

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class


Public Class ImportDochadzku
    Implements System.IDisposable
    ''' <summary>
    ''' Keeps the importer from the latest Importuj or ImportujPrerusenia call so that Dispose can
    ''' detach its handler and dispose it.
    ''' </summary>
    Private impDochadzka As Data.ImportDochadzkaZenrilio
    Public Sub New(lAplikaciaData As Data.AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub
    Private Property oAplikaciaData As Data.AplikaciaDataEcosun
    ''' <summary>
    ''' With lenpracu False, the raw attendance is imported and paired before the work is
    ''' recalculated. With True, only PrepocitajPracu runs for the chosen month and year. Without a
    ''' card number, only a warning is shown.
    ''' </summary>
    Public Sub Importuj(lakyMesiac As Data.eMesiac, lakyRok As Integer, lenpracu As Boolean)
        Dim CisloKarty As String = oAplikaciaData.AktualnyUzivatel.CisloKarty
        If String.IsNullOrEmpty(CisloKarty) = False Then
            Fw.Win.Info.Cakaj(True, "Pracujem")
            impDochadzka = New Data.ImportDochadzkaZenrilio(oAplikaciaData)

            ' The handler is attached before any step runs, so messages and splash progress from
            ' the import reach the UI.
            AddHandler impDochadzka.Informuj, AddressOf Me.InformujPriImporteZOasisu

            impDochadzka.nastavObdobie(lakyMesiac, lakyRok)
            If lenpracu = False Then
                impDochadzka.ImportDochdata(Nothing, Nothing, String.Empty)
                impDochadzka.poparujData()
            End If
            impDochadzka.PrepocitajPracu()
            RemoveHandler impDochadzka.Informuj, AddressOf Me.InformujPriImporteZOasisu
            Fw.Win.Info.Cakaj(False, "Pracujem")
        Else
            Fw.Win.Info.Vystraha("Nemam vaše číslo karty")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same setup as Importuj but only imports the interruption code list for the
    ''' period, and it does not need a card number.
    ''' </summary>
    Public Sub ImportujPrerusenia(lakyMesiac As Data.eMesiac, lakyRok As Integer)
        Fw.Win.Info.Cakaj(True, "Pracujem")

        impDochadzka = New Data.ImportDochadzkaZenrilio(oAplikaciaData)
        AddHandler impDochadzka.Informuj, AddressOf Me.InformujPriImporteZOasisu
        impDochadzka.nastavObdobie(lakyMesiac, lakyRok)
        impDochadzka.ImportCisPreruseni(Nothing)
        RemoveHandler impDochadzka.Informuj, AddressOf Me.InformujPriImporteZOasisu
        Fw.Win.Info.Cakaj(False, "Pracujem")
    End Sub

    ''' <summary>
    ''' Turns the importer's codes into UI calls: 0 shows a warning, 1 shows a notice, -1 opens the
    ''' splash with infopocet as the total, -3 updates it with infopocet as the progress, and -2
    ''' closes it. Any other code is ignored.
    ''' </summary>
    Public Shared Sub InformujPriImporteZOasisu(info1 As String, info2 As String, info3 As String, infoValue As Integer, infopocet As Integer)
        Select Case infoValue
            Case 0
                Fw.Win.Info.Vystraha(info1, info2, info3)
            Case 1
                Fw.Win.Info.Oznam(info1, info2, info3)
            Case -1
                Fw.Win.AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -3
                Fw.Win.AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
            Case -2
                Fw.Win.AplikaciaWin.SplashClose(False)
        End Select
    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The importer is released only on an explicit Dispose call (disposing True), and only
        ' when an import has created one.
        If Not Me.disposedValue Then
            If disposing Then
                If IsNothing(impDochadzka) = False Then
                    RemoveHandler impDochadzka.Informuj, AddressOf Me.InformujPriImporteZOasisu
                    impDochadzka.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridal Visual Basic na správnu implementáciu vzoru Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód upratovania umiestnite vyššie do metódy Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
