' Shows tasks as a calendar of appointments and keeps edits made in the calendar in step with the
' database. The constructor binds one scheduler storage to two collections that share a single
' unit of work: tasks as appointments and users as resources. A fetch handler, attached on Load,
' reloads tasks only when the viewed range leaves the window it last loaded. Storage insert,
' change and delete events either save directly through the calendar panel or, while an edit
' dialog is in progress, depend on the FormCommit and AppForm pair. A one-shot timer defers a full
' refresh until the current change event has finished.
Option Compare Text
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Data

''' <summary>
''' Its only constructor that wires data is the one taking the application object; the other runs
''' the designer setup alone.
''' </summary>
Public Class frmKalendarSchodzkyOld
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Last padded date window loaded into the task collection; it starts as an empty TimeInterval,
    ''' so the first fetch always loads.
    ''' </summary>
    Private lastFetchedInterval As New TimeInterval()
    Private calendarUOW As EcoSun.Data.UnitOfWorkEcoSun
    Private XPCollectionSunSchodzky As XPCollectionSun
    Private XPCollectionSunUzivatelia As XPCollectionSun
    Private WithEvents AppForm As Fw.Win._frmEditDetail

    ''' <summary>
    ''' True while UPanelKalendar1_OnShowForm is running; storage events then commit the unit of
    ''' work directly instead of going through the panel's save helpers.
    ''' </summary>
    Private FormCommit As Boolean = False

    Private MojeUlohy As XPServerCollectionSourceSun

    ''' <summary>
    ''' Set by UpravUlohu when a task had to be reloaded; OnAppointmentsChanged turns it into a
    ''' deferred refresh through KalSchTimer.
    ''' </summary>
    Private RefreshNeeded As Boolean = False

    Private KalSchTimer As Timer

    Private dn As DevExpress.XtraScheduler.Native.IDateNavigatorControllerOwner

    Private WithEvents BSchedulerStorageUloha1 As bSchedulerStorageUloha


    Private WithEvents BSchedulerControlUloha As Fw.Win.bSchedulerControl

    ''' <summary>
    ''' Extra filter joined with And to the date criteria on every fetch.
    ''' </summary>
    Private kriteriaPodlaStavuUlohy As DevExpress.Data.Filtering.CriteriaOperator


    Public Sub New(ByVal lBezDat As Boolean)
        ' Toto volanie je vyžadované Windows Form Designer.
        InitializeComponent()

        ' Pridať všetok inicializačný kód po volaní InitializeComponent()
    End Sub
    ''' <summary>
    ''' Detaches the handlers added by hand in the constructor and in Load, so the scheduler and
    ''' storage stop calling into a disposed form.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(UPanelKalendar1) Then
            RemoveHandler UPanelKalendar1.BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
            RemoveHandler UPanelKalendar1.BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText
        End If

        If Not IsNothing(BSchedulerStorageUloha1) Then
            RemoveHandler BSchedulerStorageUloha1.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments
        End If
    End Sub
    ''' <summary>
    ''' Only applies when the global colour-by-user setting is on: finds the task by the appointment
    ''' Id in the shared unit of work and recolours its cell.
    ''' </summary>
    Private Sub schedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs)
        If e.ViewInfo.Appointment.IsDisposed Then Exit Sub
        If DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.KalendarFarbaPodlaUzivatela Then
            Dim lObj As EcoSun.Data.tUloha = calendarUOW.GetObjectByKey(Of EcoSun.Data.tUloha)(DirectCast(e.ViewInfo.Appointment, DevExpress.XtraScheduler.Internal.Implementations.AppointmentInstance).Id)
            If Not lObj Is Nothing Then
                Dim uziv As Fw.Data.tUzivatel = lObj.Zodpovedny
                If Not uziv Is Nothing Then
                    ' A zero ARGB value means no colour was stored for the user, so the default
                    ' background is kept.
                    If CInt(uziv.Farba.ToArgb) <> 0 Then e.ViewInfo.Appearance.BackColor = uziv.Farba
                End If
                ' A CMMS fault report that is not finished gets red text, whatever its background.
                If lObj.Cmms And lObj.TypHlasenia = EcoSun.Data.eTypHlasenia.Porucha And Not lObj.Dokoncene Then
                    e.ViewInfo.Appearance.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds each appointment caption from the task. For example, activity A, assignment Fix,
    ''' login abc, location Hall and equipment Pump give "A: Fix | Pump | abc (Hall)" for a CMMS
    ''' task. For other tasks, with organisation Org, the result is "A: Fix (Hall) | abc | Org".
    ''' </summary>
    Private Sub schedulerControl1_InitAppointmentDisplayText(ByVal sender As Object,
                                                         ByVal e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs)

        If DirectCast(e.ViewInfo, DevExpress.XtraScheduler.Drawing.IAppointmentView).Appointment.IsDisposed Then Exit Sub
        Dim lObj As EcoSun.Data.tUloha
        Dim lLogin As String
        Dim lText As String = String.Empty
        Dim lZadanie, lSubjekt, lText2, lLocation As String
        ' A failed lookup is treated like a missing task, so the control keeps its default text.
        Try
            lObj = calendarUOW.GetObjectByKey(Of EcoSun.Data.tUloha)(DirectCast(DirectCast(e.ViewInfo, DevExpress.XtraScheduler.Drawing.IAppointmentView).Appointment, DevExpress.XtraScheduler.Internal.Implementations.AppointmentInstance).Id)
        Catch ex As Exception
            lObj = Nothing
        End Try

        If lObj Is Nothing Then Exit Sub
        lLogin = UPanelKalendar1.GetLoginMeno(e.Appointment)

        If DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.KalendarZobrazovatAktivitu Then lText = IIf(String.IsNullOrEmpty(lObj?.PlanAktivita?.Nazov), String.Empty, $"{lObj?.PlanAktivita?.Nazov}: ")

        lZadanie = IIf(String.IsNullOrEmpty(lObj?.Zadanie), String.Empty, lObj?.Zadanie)

        ' The " | " separator before the login is added only when activity or assignment text
        ' precedes it; if both are empty, the caption starts with the bare login.
        lText2 = IIf(String.IsNullOrEmpty($"{lText}{lZadanie}"), lLogin, $" | {lLogin}")

        ' CMMS tasks name their equipment and other tasks their organisation, each prefixed with "
        ' | " and left out when the name is empty.
        If lObj.Cmms Then
            lSubjekt = IIf(String.IsNullOrEmpty(lObj?.Zariadenie?.Nazov), String.Empty, $" | {lObj?.Zariadenie?.Nazov}")
        Else
            lSubjekt = IIf(String.IsNullOrEmpty(lObj?.Organizacia?.Nazov), String.Empty, $" | {lObj?.Organizacia?.Nazov}")
        End If
        lLocation = IIf(String.IsNullOrEmpty(e.Appointment.Location), String.Empty, $" ({e.Appointment.Location})")
        If lObj.Cmms Then
            e.Text = $"{lText}{lZadanie}{lSubjekt}{lText2}{lLocation}"
        Else
            e.Text = $"{lText}{lZadanie}{lLocation}{lText2}{lSubjekt}"
        End If

    End Sub
    ''' <summary>
    ''' The storage must exist before the label editor, resource editor and scheduler are pointed at
    ''' it. The handlers for colouring and captions attach to the panel's scheduler control, which
    ''' is what Page_Disposed later detaches.
    ''' </summary>
    Public Sub New(ByVal lAplikacia As AplikaciaWinEcoSun)

        ' Toto volanie je vyžadované Windows Form Designer.
        InitializeComponent()
        dn = Me.BDateNavigator1
        Me.BSchedulerStorageUloha1 = New bSchedulerStorageUloha(lAplikacia.AplikaciaData)

        Me.AppointmentLabelEdit1.Storage = Me.BSchedulerStorageUloha1
        AddHandler Me.UPanelKalendar1.BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
        AddHandler Me.UPanelKalendar1.BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText
        Me.AplikaciaWin = lAplikacia
        Me.AplikaciaData = Me.AplikaciaWin.AplikaciaData
        Me.LayNew.oAplikaciaData = Me.AplikaciaData
        Me.UPanelKalendar1.oAplikacia = Me.AplikaciaWin
        Me.UPanelKalendar1.NazovPracovnehoPrvku = Me.UPanelKalendar1.Name

        Me.UPanelKalendar1.oAplikaciaData = Me.AplikaciaWin.AplikaciaData
        Me.UPanelKalendar1.oAplikaciaWin = lAplikacia

        ' Every lookup, editor and save on this form shares this unit of work, so the Cyreza setting
        ' must be applied before the collections are built on it.
        Me.calendarUOW = New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaWin.AplikaciaData)
        If DirectCast(Me.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            DirectCast(Me.calendarUOW, Fw.Data.UnitOfWorkSun).NerobCriteria = True
        End If
        ' The task collection starts without criteria; schedulerStorage1_FetchAppointments sets
        ' its criteria and loads it.
        Me.XPCollectionSunSchodzky = New Fw.Data.XPCollectionSun(Me.calendarUOW, GetType(EcoSun.Data.tUloha), False)
        Me.XPCollectionSunUzivatelia = EcoSun.Data.tUloha.GetResourcesCollection(Me.calendarUOW)
        Dim lNow As Date = Now

        ' With this set, removing an appointment from the storage also deletes the underlying task
        ' object in the unit of work.
        Me.XPCollectionSunSchodzky.DeleteObjectOnRemove = True

        Me.UPanelKalendar1.RepositoryItemAppointmentResource1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1
        Me.UPanelKalendar1.RepositoryItemAppointmentResource1.Storage = Me.BSchedulerStorageUloha1


        Me.BSchedulerStorageUloha1.Appointments.DataSource = Me.XPCollectionSunSchodzky

        Me.BSchedulerStorageUloha1.Resources.DataSource = Me.XPCollectionSunUzivatelia

        Me.BSchedulerStorageUloha1.EnableReminders = False

        Me.BDateNavigator1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1
        Me.UPanelKalendar1.BSchedulerControl1.Storage = Me.BSchedulerStorageUloha1
        Me.UPanelKalendar1.BSchedulerControl1.Start = Date.Today
        ' The Google calendar helper gets the same unit of work, so its changes go into the same
        ' session as the form's edits.
        Me.UPanelKalendar1.oGoogleKalendar = New GoogleKalendar(Me.AplikaciaWin, Me.UPanelKalendar1, Me.calendarUOW)
    End Sub
    ''' <summary>
    ''' Order matters: the panel reloads its data, then the scheduler re-reads the storage, then the
    ''' active view rebuilds its layout.
    ''' </summary>
    Private Sub RefreshKalendar()
        Me.UPanelKalendar1.RefreshKalendarData()
        Me.UPanelKalendar1.BSchedulerControl1.RefreshData()
        Me.UPanelKalendar1.BSchedulerControl1.ActiveView.LayoutChanged()
    End Sub

    ''' <summary>
    ''' Loads tasks for the union of the selected interval and the date navigator's range, padded by
    ''' eight days on both sides.
    ''' </summary>
    Private Sub schedulerStorage1_FetchAppointments(ByVal sender As Object,
            ByVal e As DevExpress.XtraScheduler.FetchAppointmentsEventArgs)

        ' Get the storage's interval.
        Dim start As Date = UPanelKalendar1.BSchedulerControl1.SelectedInterval.Start

        ' The range is widened to the navigator's dates, so a small selection still loads
        ' everything the navigator shows.
        If start > dn.StartDate Then start = dn.StartDate

        Dim [end] As Date = UPanelKalendar1.BSchedulerControl1.SelectedInterval.End

        If [end] < dn.EndDate Then [end] = dn.EndDate

        ' Pad the storage's interval to fetch appointments 
        ' outside the currently viewable interval.
        Dim dayPadding As Integer = 8
        Dim timePadding As TimeSpan = TimeSpan.FromDays(dayPadding)

        ' Determine whether the storage's interval
        ' is outside the last fetched interval.
        If start <= lastFetchedInterval.Start OrElse [end] >= lastFetchedInterval.End Then
            ' Matches tasks that start in the window, end in the window, or start before and end
            ' after it. Only tasks flagged Kalendar are included, which is why UpravUlohu sets
            ' that flag.
            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("((Termin >= ? AND Termin <= ?) OR (TerminDo >= ? AND TerminDo <= ?) OR (Termin <= ? AND TerminDo >= ?)) AND Kalendar=?", start.AddDays(-1 * dayPadding), [end].AddDays(dayPadding), start.AddDays(-1 * dayPadding), [end].AddDays(dayPadding), start.AddDays(-1 * dayPadding), [end].AddDays(dayPadding), True)
            ' Update the last fetched interval.
            lastFetchedInterval = New DevExpress.XtraScheduler.TimeInterval(start.Subtract(timePadding), [end].Add(timePadding))

            If XPCollectionSunSchodzky Is Nothing Then
                XPCollectionSunSchodzky = New Fw.Data.XPCollectionSun(Me.calendarUOW, GetType(EcoSun.Data.tUloha), criteria)
            End If

            Dim OldCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            If DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
                XPCollectionSunSchodzky.NoSecurity = True
            End If
            ' Replacing the criteria and enabling loading is what makes the collection query
            ' again; the count shown in the caption below is read after this.
            XPCollectionSunSchodzky.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(criteria, kriteriaPodlaStavuUlohy)
            XPCollectionSunSchodzky.LoadingEnabled = True
            Me.UPanelKalendar1.BarStaticRozsah.Caption = String.Format(My.Resources.Pro_uPanelKalendarEcoSun_NacitaneData012Zaznamov, start.AddDays(-1 * dayPadding).ToLongDateString, [end].AddDays(dayPadding).ToLongDateString, XPCollectionSunSchodzky.Count)
            Cursor.Current = OldCursor
        End If
    End Sub


    ''' <summary>
    ''' Opens the matching edit dialog for a clicked or new appointment. A task found from the
    ''' appointment means update mode and none means insert. All dialogs share the form's unit of
    ''' work.
    ''' </summary>
    Private Sub UPanelKalendar1_OnShowForm(sender As Object, e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles UPanelKalendar1.OnShowForm
        FormCommit = True
        Dim upr As EcoSun.Data.tUloha = CType(e.Appointment.GetSourceObject(Me.BSchedulerStorageUloha1), EcoSun.Data.tUloha)
        Dim lparam As New Fw.Win.EditDetailParametre
        lparam.EditObjectType = GetType(EcoSun.Data.tUloha)
        lparam.Commit = True
        lparam.AplikaciaWin = Me.AplikaciaWin
        lparam.Uow = Me.calendarUOW
        lparam.PanelGrid = Nothing
        If upr Is Nothing Then
            lparam.EditObject = Nothing
            lparam.EditMod = Fw.Win.EditMod.Insert
        Else
            lparam.EditObject = upr
            lparam.EditMod = Fw.Win.EditMod.Update
        End If
        Dim PomocnyObjekt As New PomocnyObjektScheduler
        PomocnyObjekt.apt = e.Appointment
        PomocnyObjekt.control = Me.UPanelKalendar1.BSchedulerControl1
        PomocnyObjekt.openRecurrenceForm = e.OpenRecurrenceForm
        lparam.PomocnyObjekt = PomocnyObjekt
        ' upr?.Cmms is Nothing for a new appointment, which If treats as False, so new
        ' appointments always open EditUloha.
        If upr?.Cmms Then
            Select Case upr.TypUdrzby
                Case EcoSun.Data.eTypUdrzby.Plánovaná
                    AppForm = New EditPlanovanieUdrzby(lparam)
                Case EcoSun.Data.eTypUdrzby.Poziadavka
                    AppForm = New EditPoziadavka(lparam)
                Case EcoSun.Data.eTypUdrzby.Nepovolena
            End Select
        Else
            AppForm = New EditUloha(lparam)
        End If

        ' When the Cyreza setting is on, a task marked ZakazanySave is not opened for editing; the
        ' event is marked handled so the scheduler shows no form of its own.
        If Me.calendarUOW.AplikaciaDataEcoSun.SpolocneAppData.Cyreza Then
            If lparam.EditMod = Fw.Win.EditMod.Update Then
                If AppForm.EditObject.ZakazanySave Then
                    e.Handled = True
                    AppForm = Nothing
                    Exit Sub
                End If
            End If
        End If

        AppForm.ShowDialog()
        e.DialogResult = AppForm.DialogResult

        ' After an insert, an EditUloha appointment is added to the storage and selected when it
        ' has a Guid resource and was not cancelled. In other cases the collections are reloaded
        ' instead. The calendar is refreshed either way.
        If lparam.EditMod = Fw.Win.EditMod.Insert Then
            If TypeOf AppForm Is EditUloha Then
                Me.BSchedulerStorageUloha1.Appointments.Add(CType(AppForm, EditUloha).apt)
                If Not AppForm.DialogResult = DialogResult.Cancel And GetType(Guid) Is CType(AppForm, EditUloha).apt.ResourceId.GetType Then
                    Me.UPanelKalendar1.BSchedulerControl1.ActiveView.SelectAppointment(CType(AppForm, EditUloha).apt) ' Pokus o opravu chyba pri novovytvorenej ulohe s priradeným používateľom, ktorý ešte tomuto nevidí kalendár schôdzky žiadnej inej úlohy (na webe).
                Else
                    ReloadCollections()
                End If
            Else
                ReloadCollections()
            End If
            Me.RefreshKalendar()
        End If

        ' Marked handled so the scheduler does not open its built-in appointment form after this
        ' dialog.
        e.Handled = True
        AppForm = Nothing
        FormCommit = False
    End Sub

    Private Sub BSchedulerStorageSchodzka1_AppointmentDeleting(sender As Object, e As PersistentObjectCancelEventArgs) Handles BSchedulerStorageUloha1.AppointmentDeleting
        Me.UPanelKalendar1.AppointmentDeleting(Me.calendarUOW, Me.BSchedulerStorageUloha1, e)
    End Sub

    ''' <summary>
    ''' During a dialog session, deletions are committed here only once no edit form is open;
    ''' otherwise the panel's shared handler saves them.
    ''' </summary>
    Private Sub OnAppointmentDeleted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsDeleted
        If FormCommit Then
            If AppForm Is Nothing Then
                Me.calendarUOW.CommitChanges()
            End If
        Else
            Fw.Win.uPanelKalendar.AppointmentsDeleted(Me.calendarUOW, Me.BSchedulerStorageUloha1, e)

        End If


    End Sub

    Private Sub OnAppointmentsInserted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsInserted
        If FormCommit Then
            For Each Apt As Appointment In e.Objects
                Dim lObj As EcoSun.Data.tUloha = TryCast(Apt.GetSourceObject(Me.BSchedulerStorageUloha1), EcoSun.Data.tUloha)
            Next
        Else
            ' Outside a dialog, the tasks are adjusted first so the panel saves them with the
            ' Kalendar flag and reminder data already set; inserts pass 0 and changes pass 1.
            UpravUlohu(e)
            Fw.Win.uPanelKalendar.AppointmentSave(Me.calendarUOW, Me.BSchedulerStorageUloha1, e, 0)
        End If
    End Sub
    Private Sub OnAppointmentsChanged(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsChanged
        If FormCommit Then '  Ak je to form ulohy, poslana zmena  zo storage
            If AppForm Is Nothing Then
                Me.calendarUOW.CommitChanges()
            End If
        Else
            UpravUlohu(e)
            Fw.Win.uPanelKalendar.AppointmentSave(Me.calendarUOW, Me.BSchedulerStorageUloha1, e, 1)
        End If

        ' The handler is added each time the timer is armed and removed in its tick, so each armed
        ' change leads to one refresh click.
        If RefreshNeeded Then
            RefreshNeeded = False
            If IsNothing(KalSchTimer) Then
                KalSchTimer = New Windows.Forms.Timer()
                KalSchTimer.Interval = 1
            End If
            AddHandler KalSchTimer.Tick, AddressOf OnKalSchTimer

            KalSchTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disables and detaches itself before clicking, so a click that raises further changes cannot
    ''' trigger this tick again.
    ''' </summary>
    Public Sub OnKalSchTimer(sender As Object, e As EventArgs)
        KalSchTimer.Enabled = False
        RemoveHandler KalSchTimer.Tick, AddressOf OnKalSchTimer
        Me.UPanelKalendar1.BarButtonRefresh.PerformClick()
    End Sub

    ''' <summary>
    ''' Copies scheduler state back onto each task. A task blocked by ZakazanySave is reloaded from
    ''' the database and a refresh is requested. Reminders are mirrored: with a reminder, its lead
    ''' time is stored; without one, only the flag is cleared.
    ''' </summary>
    Private Sub UpravUlohu(ByVal e As PersistentObjectsEventArgs)
        For Each Appt As Appointment In e.Objects
            Dim lObj As EcoSun.Data.tUloha = TryCast(Appt.GetSourceObject(Me.BSchedulerStorageUloha1), EcoSun.Data.tUloha)
            If lObj.ZakazanySave Then '  (aby sa neukladala rovnaka zmena znova
                lObj.Reload()
                Me.RefreshNeeded = True ' potom nacitat nanovo  aktualizovany kal.schodzka (toto sa robi az v ontimer funkcii, aby sa stihlo aktualizovat celé View, pred reloadom kalendar schodzky, inak to v niektorychpripadoch hadze error
            End If

            lObj.Kalendar = True
            If Appt.HasReminder Then
                lObj.JePripomienka = True
                lObj.PripomienkaTrvanie = Appt.Reminder.TimeBeforeStart
            Else
                lObj.JePripomienka = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reloads tasks and users on each activation, so changes made in other windows show when the
    ''' user returns.
    ''' </summary>
    Private Sub frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ReloadCollections()
    End Sub
    Private Sub ReloadCollections()
        Me.XPCollectionSunSchodzky.Reload()
        Me.XPCollectionSunUzivatelia.Reload()
    End Sub
    Private Sub frmKalendarSchodzky_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    ''' <summary>
    ''' FetchAppointments is attached here, after construction, so range-based loading begins only
    ''' once the form loads.
    ''' </summary>
    Private Sub frmKalendarSchodzky_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.BSchedulerStorageUloha1.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments
        Me.UPanelKalendar1.BSchedulerControl1.Start = Date.Today
    End Sub

    ''' <summary>
    ''' Label index 0 shows every appointment; any higher index hides appointments whose LabelKey
    ''' differs from it.
    ''' </summary>
    Private Sub SchedulerStorage1_FilterAppointment(sender As Object, e As PersistentObjectCancelEventArgs)
        If Me.AppointmentLabelEdit1.SelectedIndex > 0 Then e.Cancel = CInt(CType(e.Object, Appointment).LabelKey) <> Me.AppointmentLabelEdit1.SelectedIndex


    End Sub

    ''' <summary>
    ''' Makes the storage re-read its appointments, so the chosen label applies at once.
    ''' </summary>
    Private Sub AppointmentLabelEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppointmentLabelEdit1.SelectedIndexChanged
        Me.BSchedulerStorageUloha1.RefreshData()
    End Sub

    ''' <summary>
    ''' Suppresses reminder alerts for appointments whose resource is not the current user.
    ''' </summary>
    Private Sub BSchedulerStorageSchodzka1_ReminderAlert(sender As Object, e As ReminderEventArgs)
        For Each notification As ReminderAlertNotification In e.AlertNotifications
            If Not notification.ActualAppointment.ResourceId.Equals(AplikaciaData.AktualnyUzivatel.Oid) Then
                notification.Ignore = True
                notification.Handled = True '  tym odignoruje, ak clovek, ktory spravil pripomienku schodzky nie je aktualny uzivatel
            End If
        Next notification
    End Sub
    ''' <summary>
    ''' Uses its own unit of work and storage, so syncing does not touch the form's session. Profile
    ''' and calendar checks run before the storage loads, and Inicializacia must succeed before
    ''' Sync. Each failure raises a localised exception.
    ''' </summary>
    Public Sub SyncOutlook()
        Dim calUOW As New Fw.Data.UnitOfWorkSun(Me.AplikaciaData)
        Dim col = EcoSun.Data.tUloha.GetCalendarCollection(calUOW)
        Dim colR = EcoSun.Data.tUloha.GetResourcesCollection(calUOW)
        Dim sst As bSchedulerStorageUloha = New bSchedulerStorageUloha(Me.AplikaciaData)
        sst.Appointments.DataSource = col
        sst.Resources.DataSource = colR
        Dim synchr As Fw.Win.OutlookSynchronizacia = New Fw.Win.OutlookSynchronizacia(sst, Me.AplikaciaWin)
        If Not synchr.UzivatelMozeSynchronizovat Then Throw New Exception(MLString.ml_string(2166, "Nie je možná synchronizácia kalendára: Prihlásený používateľ synchronizoval iný MS Outlook profil."))
        If String.IsNullOrEmpty(Me.AplikaciaData.AktualnyUzivatel.OutlookKalendar) Then Throw New Exception(MLString.ml_string(2167, "Nie je možná synchronizácia kalendára: Prihlásený používateľ nemá priradený kalendár v Outlooku."))

        sst.RefreshData()

        If Not synchr.Inicializacia(Me.AplikaciaData.AktualnyUzivatel.OutlookKalendar) Then Throw New Exception(MLString.ml_string(2168, "Nie je možná synchronizácia kalendára: Nie je možné inicializovať synchronizáciu."))
        synchr.Sync()
    End Sub
    Private Sub RefreshPanels()

        Me.RefreshKalendar()
    End Sub

    Private Sub UPanelGridProjektyMoje_ZmenaGriduZEditFormu(ByVal PanelGrid As Fw.Win.uPanelGrid, ByVal lEditObject As Fw.Data.XPObjectObneDor)
        RefreshPanels()
    End Sub

    ' ----- úprava verzie layoutu pri zmene verzie aplikácie -----
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lLayoutVersion As String = DirectCast(sender, Fw.Win.bLayoutControl).LayoutVersion
        If e.PreviousVersion <> lLayoutVersion Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
    ' -----------------------------------------------------------------------------------------------
End Class
