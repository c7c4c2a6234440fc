' Dialog that runs a synchronization, import or export between the scheduler and a GoogleKalendar
' object, and shows progress from the events that object raises. The constructor sets
' NepytatSaPriDeleted on the calendar panel, rolls back the unit of work and reloads the
' scheduler. Closing the form clears that flag and reloads again. Each action button asks for
' confirmation, refreshes storage and calls Prihlasit before the actual operation. The
' InicializujPocitadlo, Synchronizovane and Hotovo* events then drive the progress bar and status
' label.
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class SynchronizaciaGoogle

    ''' <summary>
    ''' Shared with the calendar panel's scheduler, so refreshing it here reloads what that panel
    ''' displays.
    ''' </summary>
    Private _Storage As SchedulerStorage

    Private oAplikacia As AplikaciaWin
    Private WithEvents oGoogleKalendar As GoogleKalendar
    Private xpUzivatel As tUzivatel = Nothing

    Public Sub New(ByVal lAplikacia As AplikaciaWin, ByVal lGoogleKalendar As GoogleKalendar)
        MyBase.New()
        InitializeComponent()
        oAplikacia = lAplikacia
        oGoogleKalendar = lGoogleKalendar


        ' Stays True for the dialog's lifetime and is reset to False in FormClosing.
        oGoogleKalendar.PanelKalendar.NepytatSaPriDeleted = True
        ' Discards uncommitted work in the calendar's unit of work before the scheduler reloads,
        ' so the dialog starts from stored data only.
        oGoogleKalendar.UnitOfWorkGoogle.RollbackTransaction()
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.Storage.RefreshData()
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.Refresh()
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.RefreshData()

        Me._Storage = oGoogleKalendar.PanelKalendar.BSchedulerControl1.Storage

    End Sub


    Private Sub SynchronizaciaGoogle_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oGoogleKalendar.PanelKalendar.NepytatSaPriDeleted = False
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.Storage.RefreshData()
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.Refresh()
        oGoogleKalendar.PanelKalendar.BSchedulerControl1.RefreshData()

    End Sub

    ''' <summary>
    ''' Fills the labels from the current user's login, the calendar name and its date range, then
    ''' enables all three action buttons.
    ''' </summary>
    Private Sub frmSynchronizaciaOutlook_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblUzivatelMeno.Text = oAplikacia.AplikaciaData.AktualnyUzivatel.LoginMeno
        BLabelControlKalendar.Text = oGoogleKalendar.KalendarNazov
        BLabelControl2.Text = oGoogleKalendar.DajRozsahDatumov()

        cmdSync.Enabled = True
        cmdExport.Enabled = True
        cmdImport.Enabled = True

        lblStav.Text = My.Resources.Pro_SynchronizaciaGoogle_SynchronizaciaJePripravena
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Import and Export follow the same steps; only the confirmation text and the final call
    ''' differ.
    ''' </summary>
    Private Sub cmdSync_Click(sender As Object, e As EventArgs) Handles cmdSync.Click
        Dim infoPowerbuilder As String = String.Empty

        If Info.Yn(My.Resources.Pro_SynchronizaciaGoogle_SpustitSynchronizaciuCRMAGoogleKalendara) Then
            ' Processes pending window messages so the form repaints after the confirmation box
            ' closes and before the refresh and login run.
            Application.DoEvents()
            _Storage.RefreshData()

            ' Prihlasit fills infoPowerbuilder with details on failure, and those details are
            ' passed to the refusal message. The operation is then skipped.
            If Not oGoogleKalendar.Prihlasit(infoPowerbuilder) Then Info.Zakaz(My.Resources.Pro_SynchronizaciaGoogle_NieJeMozneInicializovatSynchronizaciu, infoPowerbuilder) : Exit Sub

            oGoogleKalendar.Sync()
        End If
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        Dim infoPowerbuilder As String = String.Empty

        If Info.Yn(My.Resources.Pro_SynchronizaciaGoogle_SpustitImportKalendaraZGoogleKalendaraDoCRM) Then
            Application.DoEvents()
            _Storage.RefreshData()

            If Not oGoogleKalendar.Prihlasit(infoPowerbuilder) Then Info.Zakaz(My.Resources.Pro_SynchronizaciaGoogle_NieJeMozneInicializovatSynchronizaciu, infoPowerbuilder) : Exit Sub

            oGoogleKalendar.Import(False, True)
        End If
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Dim infoPowerbuilder As String = String.Empty

        If Info.Yn(My.Resources.Pro_SynchronizaciaGoogle_SpustitExportKalendaraZCRMDoGoogleKalendar) Then
            Application.DoEvents()
            _Storage.RefreshData()

            If Not oGoogleKalendar.Prihlasit(infoPowerbuilder) Then Info.Zakaz(My.Resources.Pro_SynchronizaciaGoogle_NieJeMozneInicializovatSynchronizaciu, infoPowerbuilder) : Exit Sub

            oGoogleKalendar.Export(False, True)
        End If
    End Sub

    ''' <summary>
    ''' Starts a run: for Pocet = 5 the bar spans 0 to 5 and becomes visible. Update and Refresh
    ''' force an immediate repaint, since the work runs on the UI thread.
    ''' </summary>
    Private Sub Sync_IncializujPocitadlo(ByVal Pocet As Integer, ByVal textInfo As String) Handles oGoogleKalendar.InicializujPocitadlo
        ProgressSync.Properties.Maximum = Pocet
        ProgressSync.Position = 0
        ProgressSync.Visible = True
        ProgressSync.Update()

        lblStav.Text = textInfo
        lblStav.Refresh()

    End Sub

    ''' <summary>
    ''' Each reported appointment moves the bar one step, so five events fill a bar of maximum 5.
    ''' </summary>
    Private Sub Sync_Synchronizovane(ByVal Appointment As Appointment) Handles oGoogleKalendar.Synchronizovane
        ProgressSync.Position += 1
        ProgressSync.Update()
    End Sub

    ''' <summary>
    ''' Acts only if a counter was initialized and the bar is still visible. A finish event without
    ''' a prior InicializujPocitadlo shows no message, and a repeated one is ignored.
    ''' </summary>
    Private Sub Sync_HotovoSync(ByVal Pocet As Integer) Handles oGoogleKalendar.HotovoSync
        If ProgressSync.Visible Then
            ProgressSync.Visible = False

            lblStav.Text = My.Resources.Pro_SynchronizaciaGoogle_SynchronizaciaUkoncena

            Info.Oznam(lblStav.Text)
        End If
    End Sub

    Private Sub Sync_HotovoExport(ByVal Pocet As Integer) Handles oGoogleKalendar.HotovoExport
        If ProgressSync.Visible Then
            ProgressSync.Visible = False
            lblStav.Text = My.Resources.Pro_SynchronizaciaGoogle_ExportUkonceny
            Info.Oznam(lblStav.Text)
        End If
    End Sub

    Private Sub Sync_HotovoImport(ByVal Pocet As Integer) Handles oGoogleKalendar.HotovoImport
        If ProgressSync.Visible Then
            ProgressSync.Visible = False
            lblStav.Text = My.Resources.Pro_SynchronizaciaGoogle_ImportUkonceny
            Info.Oznam(lblStav.Text)
        End If
    End Sub
End Class
