' Shows locks, heartbeats and system messages in three grids and refreshes them every five
' seconds. On load it opens its own unit of work, builds three XpViewSun views with columns and
' filters, binds each to a grid, then starts a timer. Each tick stops the timer, rebuilds the
' filters from the server clock, reloads all three views and restarts the timer, so refreshes
' never overlap. Buttons force an immediate refresh, and closing the form stops the timer before
' disposing the unit of work.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Columns

Public Class GridZamky

    Private RefreshTimer As Timer
    ''' <summary>
    ''' Milliseconds. The timer restarts only after a refresh finishes, so this is the gap between
    ''' refreshes, not a fixed period.
    ''' </summary>
    Private Const RefreshTimerInterval As Integer = 5000
    Public Event RefreshChildData()

    ''' <summary>
    ''' Called once from the Load handler after the views exist. It only wires the tick handler; the
    ''' caller starts the timer.
    ''' </summary>
    Private Sub CreateTimer()
        RefreshTimer = New Timer()
        RefreshTimer.Interval = RefreshTimerInterval
        AddHandler RefreshTimer.Tick, New EventHandler(AddressOf OnSearchTimerTick)
    End Sub

    Private Sub OnSearchTimerTick(ByVal sender As Object, ByVal e As EventArgs)

        ' Stopping first keeps a slow reload from collecting more ticks. RefreshDataAndStatus
        ' starts the timer again at its end.
        RefreshTimer.Stop()

        RefreshDataAndStatus()

    End Sub


    Private MainCollectionHeartBeat As XpViewSun

    Private MainCollectiontZamok As XpViewSun
    Private MainCollectiontSpravy As XpViewSun


    Private ZistovaneCas As Date


    ''' <summary>
    ''' Rebuilt by SetLCriteriaOperatorParse on each refresh. HeartZamokCriteria is never assigned
    ''' here, so it stays Nothing and the lock view has no filter.
    ''' </summary>
    Private HeartBeatCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Private HeartZamokCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Private HeartSpravyCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

    ''' <summary>
    ''' All three views share this session. The Load handler creates it and FormClosing disposes it.
    ''' </summary>
    Public luow As UnitOfWorkSun

    Private Sub RefreshDataAndStatus()

        ' Must run before the reloads so the heartbeat and message filters hold the current
        ' cutoffs.
        SetLCriteriaOperatorParse()

        MainCollectionHeartBeat.Filter = HeartBeatCriteria
        MainCollectionHeartBeat.Reload()
        BGridControlHeard.Refresh()

        ' No filter is reassigned here, so the lock view keeps the filter set in DefZnova.
        MainCollectiontZamok.Reload()
        GridControlZamky.Refresh()

        MainCollectiontSpravy.Filter = HeartSpravyCriteria

        MainCollectiontSpravy.Reload()
        GridControlSpravy.Refresh()

        ' Callers stop the timer first, so this restart resets the full 5 s countdown.
        RefreshTimer.Start()

    End Sub

    ''' <summary>
    ''' Flips on every refresh, so Panel2 alternates white and gray as a visible sign that refreshes
    ''' are still running.
    ''' </summary>
    Dim prepinatko As Boolean = False

    Private Sub SetLCriteriaOperatorParse()


        ' The cutoff comes from server time, not the local clock. For example, a server time of
        ' 10:00:30 gives a heartbeat cutoff of 10:00:00.
        Dim GetTime As Date = DataSpolFun.VratServerDatumCas(luow)
        ' Zobrazuju sa len heart beaty novsie ako 30 sekund pred casom servera
        ZistovaneCas = GetTime.AddSeconds(-30)

        BTextEdit1.Text = String.Format("{0:dd.MM.yyyy HH:mm:ss}", GetTime)
        prepinatko = Not prepinatko
        If prepinatko = True Then
            Panel2.BackColor = Color.White
        Else
            Panel2.BackColor = Color.Gray
        End If


        HeartBeatCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DatumCas >=  ?", ZistovaneCas)


        ' Unlike the heartbeat cutoff, this one uses the local clock. It keeps messages from the
        ' last 7 days.
        HeartSpravyCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DatumCas >= ?", Now.AddDays(-7))

    End Sub

    ''' <summary>
    ''' Builds the views once on load. SetLCriteriaOperatorParse runs first so the heartbeat and
    ''' message filters exist before they are assigned. The Columns lookups below use the view
    ''' property names, so renaming a property means updating its lookup too.
    ''' </summary>
    Private Sub DefZnova()

        SetLCriteriaOperatorParse()

        MainCollectiontSpravy = New XpViewSun(luow, GetType(tSystemovaSprava))
        MainCollectiontSpravy.NoSecurity = True
        MainCollectiontSpravy.Properties.Add(New DevExpress.Xpo.ViewProperty("DatumCas", DevExpress.Xpo.SortDirection.Ascending, "[DatumCas]", False, True))
        ' A subquery on tUzivatel matches Oid against this message's OdKohoOid and returns that
        ' user's LoginMeno.
        MainCollectiontSpravy.Properties.Add(New DevExpress.Xpo.ViewProperty("Odosielateľ ", DevExpress.Xpo.SortDirection.None, "[<tUzivatel>][Oid = ^.OdKohoOid].Single(LoginMeno)", False, True))
        MainCollectiontSpravy.Properties.Add(New DevExpress.Xpo.ViewProperty("Príjemca", DevExpress.Xpo.SortDirection.None, "[<tUzivatel>][Oid = ^.KomuOid].Single(LoginMeno)", False, True))
        MainCollectiontSpravy.Properties.Add(New DevExpress.Xpo.ViewProperty("Prečítané", DevExpress.Xpo.SortDirection.Ascending, "[Precitana]", False, True))

        MainCollectiontSpravy.Filter = HeartSpravyCriteria
        GridControlSpravy.DataSource = MainCollectiontSpravy

        Dim formatDateTime As String = "dd.MM.yy HH:mm:ss"
        GridView2.Columns("DatumCas").DisplayFormat.FormatString = formatDateTime
        GridView2.Columns("DatumCas").Caption = "Dátum čas"


        'heart beat
        MainCollectionHeartBeat = New XpViewSun(luow, GetType(tHeartBeat))
        MainCollectionHeartBeat.NoSecurity = True
        MainCollectionHeartBeat.Properties.Add(New DevExpress.Xpo.ViewProperty("DatumCas", DevExpress.Xpo.SortDirection.Ascending, "[DatumCas]", False, True))
        MainCollectionHeartBeat.Properties.Add(New DevExpress.Xpo.ViewProperty("Názov PC", DevExpress.Xpo.SortDirection.None, "[sPcName]", False, True))
        MainCollectionHeartBeat.Properties.Add(New DevExpress.Xpo.ViewProperty("Login používateľa", DevExpress.Xpo.SortDirection.None, "[<tUzivatel>][Oid = ^.UzivatelOid].Single(LoginMeno)", False, True))
        MainCollectionHeartBeat.Properties.Add(New DevExpress.Xpo.ViewProperty("ID používateľa", DevExpress.Xpo.SortDirection.None, "[<tUzivatel>][Oid = ^.UzivatelOid].Single(Id)", False, True))
        MainCollectionHeartBeat.Filter = HeartBeatCriteria
        BGridControlHeard.DataSource = MainCollectionHeartBeat

        BGridView1.Columns("DatumCas").DisplayFormat.FormatString = formatDateTime
        BGridView1.Columns("DatumCas").Caption = "Dátum čas"


        'ZAMOK

        MainCollectiontZamok = New XpViewSun(luow, GetType(tZamok))
        MainCollectiontZamok.NoSecurity = True
        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Dátum čas", DevExpress.Xpo.SortDirection.Ascending, "[DatumCas]", False, True))
        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Názov PC", DevExpress.Xpo.SortDirection.None, "[sPcName]", False, True))
        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Tabuľka", DevExpress.Xpo.SortDirection.None, "[Tabulka]", False, True))
        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Login používateľa", DevExpress.Xpo.SortDirection.None, "[Uzivatel.LoginMeno]", False, True))
        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("ID používateľa", DevExpress.Xpo.SortDirection.None, "[Uzivatel.Id]", False, True))

        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Druh zámku", DevExpress.Xpo.SortDirection.None, "[DruhZamku]", False, True))

        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Počet inštancií", DevExpress.Xpo.SortDirection.None, "[PocetInstancii]", False, True))


        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("ObjektOid", DevExpress.Xpo.SortDirection.None, "[ObjektOid]", False, True))

        MainCollectiontZamok.Properties.Add(New DevExpress.Xpo.ViewProperty("Inštancia", DevExpress.Xpo.SortDirection.None, "[Instancia]", False, True))

        MainCollectiontZamok.Filter = HeartZamokCriteria
        GridControlZamky.DataSource = MainCollectiontZamok

        GridView1.Columns("Dátum čas").DisplayFormat.FormatString = formatDateTime


        ' 30 sekund interval
        BLabel2.Text = "Interval HeartBeat: " & 30.ToString & " s"

    End Sub

    'Definovanie konstruktora pre komunikaciu s jadrom
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' RefreshTimer is Nothing if Load exited early in design mode, hence the check.
    ''' </summary>
    Private Sub GridZamky_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If RefreshTimer IsNot Nothing Then RefreshTimer.Dispose()
    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer this skips creating the session and views.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = True Then Exit Sub

        luow = New UnitOfWorkSun(AplikaciaData)
        luow.NerobCriteria = True

        DefZnova()


        ' The timer is created after DefZnova because every tick reloads the views built there.
        CreateTimer()

        RefreshTimer.Start()

    End Sub

    Private Sub GridZoznamStlpcov_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        RefreshTimer.Stop()
        ' The timer is stopped just before this, so no tick reloads through the disposed session.
        luow.Dispose()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' This call goes through AplikaciaData, not luow. The refresh that follows shows its
        ' effect without waiting for the timer.
        ZamokData.OdomkniVsetkoNezive(AplikaciaData)

        RefreshTimer.Stop()
        RefreshDataAndStatus()

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        RefreshTimer.Stop()
        RefreshDataAndStatus()

    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        ' No reload follows this call, so the messages grid shows any change on the next timer
        ' refresh.
        SystemoveSpravy.VytvoritNovu(Nothing, AplikaciaData, "")
    End Sub
End Class
