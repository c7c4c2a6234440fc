' Runs as a timer-driven background task that creates the next instance of each recurring case
' whose date has passed. MakeEventDoWork calls SpustGenerovanieOpakovanychNosicov, which runs only
' when a user is logged in and opens a fresh unit of work for OpakovaneNosice. That method queries
' the due cases and, with an optional progress splash, hands each case to GenerujOpakovanyNosic.
' DajNasledujuciDatum computes the new date with the DevExpress recurrence calculator, using a
' scheduler pattern that is built once and then reused.
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data

Public Class UlohyNaPozadiAldeRix
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)

        PocetPozadovany = 1


    End Sub


    Public Shared pocetDni As Integer = 30
    Public Spustenie As DateTime = Now
    ''' <summary>
    ''' Control and patternCopy are created on the first DajNasledujuciDatum call and shared by all
    ''' later calls.
    ''' </summary>
    Private Control As SchedulerControl
    Private patternCopy As Appointment

    Public Sub OpakovaneNosice(uow As Fw.Data.UnitOfWorkSun, SplashVisible As Boolean)
        ' Selects cases that have a recurrence pattern, have not yet been generated (False or
        ' null), and whose Termin day is before today. Termin yesterday gives DateDiffDay 1, so
        ' the case is selected; Termin today gives 0, so it is not.
        Dim ostatnePrvky As New Fw.Data.XPCollectionSun(Of tPripad)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("not IsNullOrEmpty(Opakovanie) and (VygenerovaneOpakovanie=? or isnull(VygenerovaneOpakovanie)) and DateDiffDay(GetDate(Termin),Today())>?", False, 0))

        Dim i As Int32
        Dim lPocet As Int32 = 0

        ' With no due cases the method returns before any splash is shown.
        If ostatnePrvky.Count = 0 Then
            Exit Sub
        Else
            i = ostatnePrvky.Count
            If SplashVisible Then
                AplData.odkazAplikaciaWin.SplashInit(i, "Kontrola opakovaných nosičov", "Nosiče", "")
            End If

            For Each opakovanyNosic As tPripad In ostatnePrvky
                If SplashVisible Then
                    lPocet += 1
                    AplData.odkazAplikaciaWin.SplashUpdate(String.Format("Nosič: {0}", opakovanyNosic.CisloPopis), "", lPocet)
                End If
                ' Each case is committed on its own inside GenerujOpakovanyNosic.
                GenerujOpakovanyNosic(uow, opakovanyNosic)
            Next
            If SplashVisible Then
                AplData.odkazAplikaciaWin.SplashClose()
            End If
        End If
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)

        SpustGenerovanieOpakovanychNosicov()
    End Sub

    Public Sub SpustGenerovanieOpakovanychNosicov()
        If AplData.AktualnyUzivatel IsNot Nothing Then
            Using uow = New UnitOfWorkEcoSun(AplData)
                OpakovaneNosice(uow, False)
            End Using
        End If

    End Sub

    Private Sub GenerujOpakovanyNosic(uow As Fw.Data.UnitOfWorkSun, pripad As tPripad)
        Dim novyDatum As Date
        novyDatum = DajNasledujuciDatum(uow, pripad)

        Dim novyNosic As tPripad
        ' Date.MaxValue is treated as having no further occurrence, so no copy is made.
        If novyDatum <> Date.MaxValue Then
            'Je potrebné vygenerovať
            novyNosic = pripad.Kopia() 'generovanie nového nosiča
            novyNosic.Termin = novyDatum
            novyNosic.Dokoncene = False
            novyNosic.Cislo = pripad.Cislo
        End If
        ' This flag is set whether or not a copy was made, so the query in OpakovaneNosice never
        ' selects this case again.
        pripad.VygenerovaneOpakovanie = True 'Deaktivácia vystavenia opakovanie

        ' The commit saves the new copy and the flag on the source together.
        uow.CommitChanges()

    End Sub

    Private Function DajNasledujuciDatum(lDataUow As Fw.Data.UnitOfWorkSun, pripad As Data.tPripad) As DateTime
        Dim result As DateTime
        Dim Appointment As Appointment

        ' The form controller needs a scheduler control with storage to supply a pattern
        ' appointment that can hold recurrence info.
        If Control Is Nothing Then
            Control = New SchedulerControl()
            Control.Storage = New bSchedulerStorageUloha(lDataUow.AplikaciaData)
            Appointment = Control.DataStorage.CreateAppointment(AppointmentType.Normal)
            Dim formController As New DevExpress.XtraScheduler.UI.AppointmentFormController(Control, Appointment)
            patternCopy = formController.PrepareToRecurrenceEdit()
        End If


        patternCopy.BeginUpdate()
        ' The XML pattern from each case overwrites the shared pattern's recurrence before the
        ' calculation.
        patternCopy.RecurrenceInfo.FromXml(CStr(pripad.Opakovanie))

        patternCopy.EndUpdate()


        Dim calculator As OccurrenceCalculator = OccurrenceCalculator.CreateInstance(patternCopy.RecurrenceInfo)

        ' The search starts from the current time, not from Termin, so occurrences between Termin
        ' and now get no copies.
        result = calculator.FindNextOccurrenceTimeAfter(DateTime.Now, patternCopy)

        Return result

    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Zistiť duplicitné volania

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then


            End If

        End If
        ' The flag is set on every call, so repeated Dispose calls are harmless.
        Me.disposedValue = True
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
