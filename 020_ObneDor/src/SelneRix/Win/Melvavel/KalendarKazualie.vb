' Shows calendar records (tMelvavelPlanKazualii) in a scheduler and keeps them in step with the
' database through one shared unit of work, calendarUOW. The constructor wires the storage, the
' appointment and resource collections and the display handlers. Load hooks FetchAppointments,
' which queries only a window around the visible dates. OnShowForm replaces the scheduler's own
' form with an edit dialog and sets FormCommit for its duration. The storage's insert, change and
' delete events read that flag to choose between a direct commit and the panel's shared save
' routines. A refused edit of a locked record triggers a deferred refresh through a one-shot
' timer.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports DevExpress.XtraScheduler

Imports DevExpress
Imports System.Windows.Forms

Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Melvavel

Namespace SelneRix.Win.Melvavel
Public Class KalendarKazualie

    ''' <summary>
    ''' Range of the last query, widened by the margin. FetchAppointments skips a new query while
    ''' the requested range stays strictly inside it.
    ''' </summary>
    Private lastFetchedInterval As New TimeInterval()
    Private calendarUOW As UnitOfWorkSun
    Private XPCollectionSunSchodzky, XPCollectionSunUzivatelia As XPCollectionSun

    Private WithEvents AppForm As EditMelvavelPlanKazualia
    ''' <summary>
    ''' True only while UPanelKalendar1_OnShowForm runs. The storage event handlers use it to choose
    ''' between committing calendarUOW and calling the panel's save and delete routines.
    ''' </summary>
    Dim FormCommit As Boolean = False
    Private UowUloha As UnitOfWorkSelneRix
    Private MojeUlohy As XPServerCollectionSourceSun

    ''' <summary>
    ''' Set by UpravUlohu when a locked record is reloaded. It is read and cleared at the end of
    ''' OnAppointmentsChanged.
    ''' </summary>
    Private RefreshNeeded As Boolean = False
    Private KalSchTimer As Timer

    Private WithEvents bSchedulerStorageKazualia As bSchedulerStorageKazualia

    ''' <summary>
    ''' Gives FetchAppointments the StartDate and EndDate of the navigator's visible range.
    ''' </summary>
    Dim dn As DevExpress.XtraScheduler.Native.IDateNavigatorControllerOwner

    ''' <summary>
    ''' Detaches the handlers added in the constructor and in Load, checking each source for Nothing
    ''' first.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If (Not IsNothing(UPanelKalendar1)) Then
            RemoveHandler UPanelKalendar1.BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
            RemoveHandler UPanelKalendar1.BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText
        End If
        If (Not IsNothing(Me.bSchedulerStorageKazualia)) Then RemoveHandler Me.bSchedulerStorageKazualia.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments
    End Sub
    ''' <summary>
    ''' When the global per-user colour setting is on, the appointment takes the colour of its
    ''' responsible user. A colour whose ToArgb is 0, as an empty Color gives, keeps the default
    ''' background.
    ''' </summary>
    Private Sub schedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)
        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.KalendarFarbaPodlaUzivatela = True Then

            Dim ulohaSeva As tMelvavelPlanKazualii = CType(e.ViewInfo.Appointment.GetSourceObject(Me.bSchedulerStorageKazualia), tMelvavelPlanKazualii)
            If (Not ulohaSeva Is Nothing) Then
                Dim user As tUzivatel = ulohaSeva.Zodpovedny
                If (Not user Is Nothing) Then
                    If user.Farba.ToArgb <> 0 Then
                        e.ViewInfo.Appearance.BackColor = user.Farba
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends the record's description to the scheduler text, so text "A" with description "B"
    ''' shows "A - B". A description that is Nothing or empty leaves the text unchanged.
    ''' </summary>
    Private Sub schedulerControl1_InitAppointmentDisplayText(ByVal sender As Object, ByVal e As AppointmentDisplayTextEventArgs)
        Dim plan As tMelvavelPlanKazualii

        plan = CType(e.Appointment.GetSourceObject(Me.bSchedulerStorageKazualia), tMelvavelPlanKazualii)
        If Not plan Is Nothing Then
            If (String.IsNullOrEmpty(plan.PopisKazualie) = False) Then
                e.Text = String.Format("{0} - {1}", e.Text, plan.PopisKazualie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds only the designer components. Storage, collections and handlers stay unset, so the
    ''' data-driven handlers below have nothing to work with.
    ''' </summary>
    Public Sub New(ByVal lBezDat As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Order matters here: the storage must exist before the label edit, resource editor and
    ''' scheduler receive it. calendarUOW must exist before the collections and the panel helper
    ''' that share it are created.
    ''' </summary>
    Public Sub New(lAplikacia As AplikaciaWinSelneRix)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        dn = Me.BDateNavigator1

        Me.bSchedulerStorageKazualia = New bSchedulerStorageKazualia(lAplikacia.AplikaciaData)
        Me.AppointmentLabelEdit1.Storage = Me.bSchedulerStorageKazualia

        AddHandler UPanelKalendar1.BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
        AddHandler UPanelKalendar1.BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText

        AplikaciaWin = lAplikacia
        AplikaciaData = AplikaciaWin.AplikaciaData

        LayNew.oAplikaciaData = AplikaciaData

        UPanelKalendar1.oAplikacia = AplikaciaWin
        UPanelKalendar1.NazovPracovnehoPrvku = Me.UPanelKalendar1.Name
        UPanelKalendar1.oAplikaciaData = AplikaciaWin.AplikaciaData
        UPanelKalendar1.oAplikaciaWin = lAplikacia

        ' The collections and every edit dialog opened from this page use this unit of work, so
        ' one CommitChanges saves all calendar edits.
        calendarUOW = New UnitOfWorkSelneRix(AplikaciaWin.AplikaciaData)
        XPCollectionSunSchodzky = New XPCollectionSun(calendarUOW, GetType(tMelvavelPlanKazualii), False)
        XPCollectionSunUzivatelia = tMelvavelPlanKazualii.GetResourcesCollection(calendarUOW)

        UPanelKalendar1.oGoogleKalendar = New GoogleKalendar(AplikaciaWin, UPanelKalendar1, calendarUOW)

        Dim dtTime As DateTime = Now

        ' With this set, removing an appointment from the collection also deletes its persistent
        ' object instead of just detaching it.
        XPCollectionSunSchodzky.DeleteObjectOnRemove = True

        UPanelKalendar1.RepositoryItemAppointmentResource1.SchedulerControl = UPanelKalendar1.BSchedulerControl1
        UPanelKalendar1.RepositoryItemAppointmentResource1.Storage = Me.bSchedulerStorageKazualia
        Me.bSchedulerStorageKazualia.Appointments.DataSource = XPCollectionSunSchodzky
        Me.bSchedulerStorageKazualia.Resources.DataSource = XPCollectionSunUzivatelia
        Me.bSchedulerStorageKazualia.EnableReminders = False
        Me.BDateNavigator1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1
        Me.UPanelKalendar1.BSchedulerControl1.Storage = Me.bSchedulerStorageKazualia
        Me.UPanelKalendar1.BSchedulerControl1.Start = System.DateTime.Today
    End Sub
    ''' <summary>
    ''' Reloads the panel data, then has the scheduler reread its storage and redo layout, so the
    ''' colour and text handlers run again.
    ''' </summary>
    Private Sub RefreshKalendar()
        Me.UPanelKalendar1.RefreshKalendarData()
        Me.UPanelKalendar1.BSchedulerControl1.RefreshData()
        Me.UPanelKalendar1.BSchedulerControl1.ActiveView.LayoutChanged()
    End Sub

    ''' <summary>
    ''' Fetch range is the union of the selected interval and the navigator's range. Example:
    ''' selection days 10–11 and navigator days 1–35 give start 1 and end 35, and the query covers
    ''' days −7 to 43.
    ''' </summary>
    Private Sub schedulerStorage1_FetchAppointments(ByVal sender As Object, ByVal e As FetchAppointmentsEventArgs)
        Dim start As DateTime = Me.UPanelKalendar1.BSchedulerControl1.SelectedInterval.Start
        If (start > dn.StartDate) Then
            start = dn.StartDate
        End If
        Dim [end] As DateTime = Me.UPanelKalendar1.BSchedulerControl1.SelectedInterval.End
        If [end] < dn.EndDate Then
            [end] = dn.EndDate
        End If
        Dim dVartical As Integer = 8
        Dim dta As TimeSpan = TimeSpan.FromDays(dVartical)

        ' Queries again when the new start is at or before the cached start, or the new end is at
        ' or after the cached end. Moving within the 8-day margin needs no query.
        If (start <= Me.lastFetchedInterval.Start) OrElse Not ([end] < Me.lastFetchedInterval.End) Then
            Dim FT As CriteriaOperator
            ' Matches records that start in the window, end in it, or span all of it, limited to
            ' Kalendar = True. Each widened bound is passed three times, once per pair of
            ' placeholders.
            FT = CriteriaOperator.Parse("((Termin >= ? AND Termin <= ?) OR (TerminDo >= ? AND TerminDo <= ?) OR (Termin <= ? AND TerminDo >= ?)) AND Kalendar=?", start.AddDays(-dVartical), [end].AddDays(dVartical), start.AddDays(-dVartical), [end].AddDays(dVartical), start.AddDays(-dVartical), [end].AddDays(dVartical), True)
            Me.lastFetchedInterval = New TimeInterval(start.Subtract(dta), [end].Add(dta))
            Dim kurzorAktualny As Cursor

            If (XPCollectionSunSchodzky Is Nothing) Then
                XPCollectionSunSchodzky = New XPCollectionSun(calendarUOW, GetType(tMelvavelPlanKazualii), FT)
            End If
            ' The current cursor is saved so it can be restored after loading.
            kurzorAktualny = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            If (DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Cyreza = True) Then
                XPCollectionSunSchodzky.NoSecurity = True
            End If

            ' Setting Criteria and enabling loading loads the collection anew, so Count below
            ' reflects the new window.
            XPCollectionSunSchodzky.Criteria = FT
            XPCollectionSunSchodzky.LoadingEnabled = True
            ' The status caption shows the margin-widened range, not the visible one.
            Me.UPanelKalendar1.BarStaticRozsah.Caption = String.Format("Načítané dáta: {0} - {1} ({2} záznamov)", start.AddDays(-dVartical).ToLongDateString(), [end].AddDays(dVartical).ToLongDateString(), XPCollectionSunSchodzky.Count)
            Cursor.Current = kurzorAktualny

        End If
    End Sub


    ''' <summary>
    ''' Opens EditMelvavelPlanKazualia on calendarUOW with commit on. A slot with no source object
    ''' opens the dialog for a new record, and an existing one opens it for update.
    ''' </summary>
    Private Sub UPanelKalendar1_OnShowForm(sender As Object, e As AppointmentFormEventArgs) Handles UPanelKalendar1.OnShowForm
        Dim kazualia As tMelvavelPlanKazualii

        FormCommit = True

        kazualia = CType(e.Appointment.GetSourceObject(Me.bSchedulerStorageKazualia), tMelvavelPlanKazualii)

        Dim param As New ObneDor.Fw.Win.EditDetailParametre
        param.EditObjectType = GetType(tMelvavelPlanKazualii)
        param.Commit = True
        param.AplikaciaWin = AplikaciaWin
        param.Uow = calendarUOW
        param.PanelGrid = Nothing
        If (kazualia Is Nothing) Then
            param.EditObject = Nothing
            param.EditMod = EditMod.NewObject
        Else
            param.EditObject = kazualia
            param.EditMod = EditMod.UpdateObject
        End If
        ' Hands the scheduler appointment, the control and the recurrence-form request to the
        ' dialog.
        Dim lAppoitment As New EcoSun.Win.Melvavel.PomocnyObjektScheduler
        lAppoitment.apt = e.Appointment
        lAppoitment.control = UPanelKalendar1.BSchedulerControl1
        lAppoitment.openRecurrenceForm = e.OpenRecurrenceForm

        param.PomocnyObjekt = lAppoitment
        AppForm = New EditMelvavelPlanKazualia(param)

        ' A locked record in Cyreza mode gets no dialog. The event is marked handled, so the
        ' scheduler does not open its own form.
        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Cyreza = True Then
            If param.EditMod = EditMod.UpdateObject Then
                If AppForm.EditObject.ZakazanySave Then
                    e.Handled = True
                    AppForm = Nothing
                    Exit Sub
                End If
            End If

        End If

        ' The modal result goes back to the scheduler through e.DialogResult.
        AppForm.ShowDialog()
        e.DialogResult = AppForm.DialogResult
        ' A new record's appointment is added to storage while FormCommit is still True, so the
        ' insert handler does not save it again. The new item is selected only when the dialog was
        ' not cancelled and its resource id is a Guid; otherwise both collections are reloaded.
        If (DirectCast(param.EditMod, EditMod) = EditMod.NewObject) Then
            Me.bSchedulerStorageKazualia.Appointments.Add(AppForm.apt)
            If AppForm.DialogResult <> DialogResult.Cancel And (AppForm.apt.ResourceId.GetType = GetType(Guid)) Then
                Me.UPanelKalendar1.BSchedulerControl1.ActiveView.SelectAppointment(AppForm.apt)
            Else
                ReloadCollections()

            End If
            RefreshKalendar()
        End If
        ' Marking the event handled stops the built-in form. FormCommit is cleared last so that
        ' storage events raised during the dialog still see it.
        e.Handled = True
        AppForm = Nothing
        FormCommit = False
    End Sub


    Private Sub BSchedulerStorageSchodzka1_AppointmentDeleting(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs) Handles bSchedulerStorageKazualia.AppointmentDeleting
        UPanelKalendar1.AppointmentDeleting(calendarUOW, Me.bSchedulerStorageKazualia, e)
    End Sub
    ''' <summary>
    ''' During the dialog flow a deletion commits calendarUOW only once AppForm has been cleared.
    ''' Otherwise the panel's shared routine handles it.
    ''' </summary>
    Private Sub OnAppointmentDeleted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles bSchedulerStorageKazualia.AppointmentsDeleted
        If (FormCommit = True) Then
            If Me.AppForm Is Nothing Then
                Me.calendarUOW.CommitChanges()
            End If
        Else
            ObneDor.Fw.Win.uPanelKalendar.AppointmentsDeleted(calendarUOW, Me.bSchedulerStorageKazualia, e)
        End If

    End Sub

    ''' <summary>
    ''' Outside the dialog flow, UpravUlohu runs first and the panel routine then saves with mode 0.
    ''' The change handler uses mode 1.
    ''' </summary>
    Private Sub OnAppointmentsInserted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles bSchedulerStorageKazualia.AppointmentsInserted
        If (FormCommit = True) Then


            For Each apt As DevExpress.XtraScheduler.Appointment In e.Objects
                Dim ulohaSeva As tUloha = TryCast(apt.GetSourceObject(Me.bSchedulerStorageKazualia), tUloha)
            Next

        Else
            UpravUlohu(e)
            ObneDor.Fw.Win.uPanelKalendar.AppointmentSave(calendarUOW, Me.bSchedulerStorageKazualia, e, 0)
        End If


    End Sub
    Private Sub OnAppointmentsChanged(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles bSchedulerStorageKazualia.AppointmentsChanged
        If (FormCommit = True) Then
            If Me.AppForm Is Nothing Then
                Me.calendarUOW.CommitChanges()
            End If
        Else
            UpravUlohu(e)

            ObneDor.Fw.Win.uPanelKalendar.AppointmentSave(calendarUOW, Me.bSchedulerStorageKazualia, e, 1)
        End If

        ' The refresh is deferred through a 1 ms timer so it runs after this storage event returns
        ' rather than inside it.
        If RefreshNeeded Then
            RefreshNeeded = False
            If (IsNothing(KalSchTimer)) Then
                KalSchTimer = New Timer
                KalSchTimer.Interval = 1
            End If

            AddHandler KalSchTimer.Tick, AddressOf OnKalSchTimer
            KalSchTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled and the handler removed before the refresh click, so each scheduled
    ''' refresh fires once.
    ''' </summary>
    Public Sub OnKalSchTimer(ByVal sender As Object, ByVal e As EventArgs)
        KalSchTimer.Enabled = False
        RemoveHandler KalSchTimer.Tick, AddressOf OnKalSchTimer

        UPanelKalendar1.BarButtonRefresh.PerformClick()
    End Sub

    ''' <summary>
    ''' For each appointment, a record flagged ZakazanySave is reloaded from the database,
    ''' discarding the edit, and a refresh is requested. Kalendar is then set True so the record
    ''' still matches the fetch criteria.
    ''' </summary>
    Private Sub UpravUlohu(ByVal e As PersistentObjectsEventArgs)
        Dim Kazualia As tUloha

        For Each apt As DevExpress.XtraScheduler.Appointment In e.Objects

            Kazualia = TryCast(apt.GetSourceObject(Me.bSchedulerStorageKazualia), tUloha)

            If Kazualia.ZakazanySave Then
                Kazualia.Reload()
                RefreshNeeded = True
            End If

            Kazualia.Kalendar = True
        Next
    End Sub

    ''' <summary>
    ''' Each activation reloads both collections, picking up changes made elsewhere.
    ''' </summary>
    Private Sub frm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ReloadCollections()
    End Sub

    Private Sub ReloadCollections()
        XPCollectionSunSchodzky.Reload()
        XPCollectionSunUzivatelia.Reload()
    End Sub

    Private Sub frmKalendarSchodzky_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub
#Region "--- Activity"


    ''' <summary>
    ''' FetchAppointments is hooked here, after the constructor has bound the storage's data
    ''' sources.
    ''' </summary>
    Private Sub frmKalendarSchodzky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UowUloha = New UnitOfWorkSelneRix(AplikaciaData)

        AddHandler Me.bSchedulerStorageKazualia.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments

        UPanelKalendar1.BSchedulerControl1.Start = System.DateTime.Today

    End Sub

#End Region

    ''' <summary>
    ''' Index 0 shows every appointment. Otherwise an appointment is hidden unless its label key
    ''' equals the index: with 2 selected, label 3 is cancelled.
    ''' </summary>
    Private Sub SchedulerStorage1_FilterAppointment(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs)
        If AppointmentLabelEdit1.SelectedIndex > 0 Then
            e.Cancel = CInt(CType(e.Object, DevExpress.XtraScheduler.Appointment).LabelKey) <> AppointmentLabelEdit1.SelectedIndex
        End If
    End Sub


    ''' <summary>
    ''' Refreshing the storage applies the filter again for the new label.
    ''' </summary>
    Private Sub AppointmentLabelEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppointmentLabelEdit1.SelectedIndexChanged
        Me.bSchedulerStorageKazualia.RefreshData()
    End Sub

    ''' <summary>
    ''' Alerts for appointments whose resource is not the current user's Oid are ignored and marked
    ''' handled, so only the user's own reminders show.
    ''' </summary>
    Private Sub BSchedulerStorageSchodzka1_ReminderAlert(sender As Object, e As ReminderEventArgs)
        For Each a As ReminderAlertNotification In e.AlertNotifications
            If Not a.ActualAppointment.ResourceId.Equals(AplikaciaData.AktualnyUzivatel.Oid) Then
                a.Ignore = True
                a.Handled = True
            End If
        Next
    End Sub

#Region "Refresh panelov"
    Private Sub RefreshPanels()
        RefreshKalendar()

    End Sub
#End Region




    ''' <summary>
    ''' A grid change from an edit form leads to a full calendar refresh.
    ''' </summary>
    Private Sub UPanelGridProjektyMoje_ZmenaGriduZEditFormu(PanelGrid As uPanelGrid)
        RefreshPanels()
    End Sub

    Private Sub bSchedulerStorageKazualia_AppointmentChanging(sender As Object, e As PersistentObjectCancelEventArgs) Handles bSchedulerStorageKazualia.AppointmentChanging

    End Sub
End Class
End Namespace
