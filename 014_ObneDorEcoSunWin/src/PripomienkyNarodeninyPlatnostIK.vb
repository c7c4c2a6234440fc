' Once per worker run, checks whether reminders were already handled today. If not, it gathers
' people whose ID card validity date or birthday falls within a configured number of days of today
' and shows them in a PripomienkyNarPlatIK dialog. The timer base class calls MakeEventDoWork on
' its background worker, which opens a unit of work for Spusti. Both reminder kinds go into one
' collection sorted by Dni. A day limit of zero or less switches that kind of reminder off.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' Timer s BackGroundWorkerom na pripomienky narodenin a platnosti IK
Public Class PripomienkyNarodeninyPlatnostIK
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    ''' <summary>
    ''' Set to the construction time.
    ''' </summary>
    Public Spustenie As DateTime ' sleduje cas spustenia

    Private AppWin As AplikaciaWinEcoSun

    Private DniPlatnostIK As Integer
    Private DniNarodeniny As Integer

    Public Sub New(ByVal lIntervalTimer As Integer, ByVal pAppData As AplikaciaDataEcosun, ByVal pAppWin As AplikaciaWinEcoSun,
                   ByVal pDniPlatnostIK As Integer, ByVal pDniNarodeniny As Integer)
        MyBase.New(lIntervalTimer, pAppData)

        AppWin = pAppWin
        Spustenie = Now

        DniPlatnostIK = pDniPlatnostIK
        DniNarodeniny = pDniNarodeniny
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)
        ' Spusti kontrolu, ak sa dnes este nespustila
        If Math.Abs((Now.Date - AplData.Nastavenia.Uzivatel.CrmPlatNarPripPosledne.Date).TotalDays) > 0 Then
            Using uow = New UnitOfWorkEcoSun(AplData)
                Spusti(uow)
            End Using
        End If
    End Sub

    Private Sub Spusti(ByVal pUow As UnitOfWorkEcoSun)

        Dim Vystup As XPCollectionSun(Of tVystupNarodeniny) = New XPCollectionSun(Of tVystupNarodeniny)(pUow, False)
        ' Sorting by Dni puts past dates (negative values) first, then the nearest upcoming ones.
        Vystup.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Dni", DevExpress.Xpo.DB.SortingDirection.Ascending))

        If DniPlatnostIK > 0 Then
            Dim Ludia As XPCollectionSun(Of tOsoba) = New XPCollectionSun(Of tOsoba)(pUow,
                CriteriaOperator.Parse($"Abs(DateDiffDay({NameOf(tOsoba.PlatnostIK)}, Today())) <= ?", DniPlatnostIK))
            Dim Vystupy As tVystupNarodeniny
            For Each iOsoba As tOsoba In Ludia
                Vystupy = New tVystupNarodeniny(pUow)
                Vystupy.Osoba = iOsoba
                Vystupy.Typ = eTypPripomienky.PlatnostIK
                ' Positive means days left until expiry and negative means days since it; an
                ' expiry 25 days ahead gives 25, one 20 days ago gives -20.
                Vystupy.Dni = Convert.ToInt32((iOsoba.PlatnostIK - Now.Date).TotalDays)
                Vystup.Add(Vystupy)
            Next
        End If
        If DniNarodeniny > 0 Then
            Dim Ludia As XPCollectionSun(Of tOsoba) = New XPCollectionSun(Of tOsoba)(pUow,
                CriteriaOperator.Parse($"Abs(GetDayOfYear({NameOf(tOsoba.DatumNarodenia)}) - GetDayOfYear(?)) <= ?", Now.Date, DniNarodeniny))
            Dim Vystupy As tVystupNarodeniny
            For Each iOsoba As tOsoba In Ludia
                Vystupy = New tVystupNarodeniny(pUow)
                Vystupy.Osoba = iOsoba
                Vystupy.Typ = eTypPripomienky.Narodeniny
                ' A birthday on day 40 with today on day 35 gives 5; a birthday three days ago
                ' gives -3.
                Vystupy.Dni = iOsoba.DatumNarodenia.DayOfYear - Now.DayOfYear
                Vystup.Add(Vystupy)
            Next
        End If

        ' No dialog is shown when nothing matched.
        If Vystup.Count = 0 Then Return

        Dim zoznam As New PripomienkyNarPlatIK(AppWin, Vystup)
        zoznam.ShowDialog()
    End Sub

#Region " IDisposable Support "
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic pridá tento kód, aby správne implementoval vzor Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód pre vyčistenie zadajte vyššie, v Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
