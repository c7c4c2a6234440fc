' Shows tasks (tUloha) in a DevExpress scheduler through a dedicated unit of work, with resources
' drawn from activity categories or from users depending on the Obvofen flag. Inicializacia builds
' the storage, the unit of work and the XPO collections and binds them together. FetchAppointments
' then narrows the task collection's criteria to the visible range plus padding and the active
' filter fragments. Edits made while OnShowForm runs go through a modal edit form; other scheduler
' edits are mapped back onto tasks and saved directly. The flags BeziReload, BeziReinicializacia
' and UvolneneZdroje make change events cancel or return while data is reloaded, rebuilt or
' released, and an InvalidOperationException accepted by JeChybaZmenyTypuUlohy leads to a full
' rebuild and one retry.
Option Compare Text

Imports ObneDor.Fw.Win
Imports System.Xml
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Sync
Imports System.Runtime.CompilerServices
Imports System.Linq
Imports DevExpress.Utils.Taskbar
Imports System.Windows.Forms
Imports MLString = ObneDor.EcoSun.Win.MLString
Partial Public Class uPanelKalendarEcoSun
    Inherits uPanelKalendar

    ''' <summary>
    ''' Padded range of the last load. FetchData skips reloading while the selected range lies
    ''' strictly inside it. DataSourceReinicializacia bypasses that check with force, because the
    ''' new collection would otherwise stay unloaded.
    ''' </summary>
    Private lastFetchedInterval As TimeInterval = New TimeInterval()

    ''' <summary>
    ''' Session shared by all three collections, by edit forms opened from OnShowForm and by
    ''' GoogleKalendar. DataSourceReinicializacia replaces it, so each holder of a reference must be
    ''' pointed at the new instance.
    ''' </summary>
    Public calendarUOW As UnitOfWorkEcoSun
    Public XPCollectionSunUlohySchodzky As ObneDor.Fw.Data.XPCollectionSun
    Public XPCollectionSunResource As ObneDor.Fw.Data.XPCollectionSun
    Public XPCollectionPripady As ObneDor.Fw.Data.XPCollectionSun

    ''' <summary>
    ''' Edit form currently shown from OnShowForm, otherwise Nothing. The change handlers commit the
    ''' unit of work themselves only while it is Nothing.
    ''' </summary>
    Private WithEvents AppForm As ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' True only while OnShowForm runs. While set, the insert, change and delete handlers skip the
    ''' direct mapping-and-save path.
    ''' </summary>
    Private FormCommit As Boolean = False

    Private MojeUlohy As ObneDor.Fw.Data.XPServerCollectionSourceSun
    ''' <summary>
    ''' Set by UpravUlohu after a task with ZakazanySave was reloaded. OnAppointmentsChanged clears
    ''' it and schedules one refresh through KalSchTimer.
    ''' </summary>
    Private RefreshNeeded As Boolean = False

    ''' <summary>
    ''' Short timer that clicks BarButtonRefresh after the current change event has finished.
    ''' </summary>
    Private KalSchTimer As Timer
    ''' <summary>
    ''' Delays a reload after activation while a mouse button is held. Created on first need.
    ''' </summary>
    Private ReloadPoAktivaciiTimer As Timer

    ''' <summary>
    ''' When set, FetchData widens the requested range so it also covers the navigator's displayed
    ''' dates.
    ''' </summary>
    Public DataovyNavigato As DevExpress.XtraScheduler.Native.IDateNavigatorControllerOwner
    ''' <summary>
    ''' Optional filter fragment joined into the task criteria by CriteriaOperator.And in FetchData.
    ''' A fragment left Nothing adds no condition.
    ''' </summary>
    Public CriteriaOperatorUlohyPodlaResourcu As DevExpress.Data.Filtering.CriteriaOperator
    Public WithEvents BSchedulerStorageUloha1 As bSchedulerStorage
    Public WithEvents BSchedulerControlUloha As bSchedulerControl
    Public CriteriaPodlaStavuUlohy As CriteriaOperator
    Public AppointmentLabelEdit1 As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Public VyberUzivatelov As VyberUzivatelovHelper
    Public VyberUzivateliaViaceri As VyberUzivateliaViaceriHelper
    Public VyberStavuUlohy As VyberStavUlohyHelper
    Public VyberPripadov As VyberPripadovHelper
    Public CriteriaUzivatel As DevExpress.Data.Filtering.CriteriaOperator = Nothing


    Public Sub New()
    End Sub

    ''' <summary>
    ''' DirectCast throws if oAplikaciaData is not an AplikaciaDataEcosun, so this is usable only
    ''' after Inicializacia has assigned it.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Guards set during NacitajKalendarData and ReloadCollections. Change events are cancelled
    ''' while it is True, so loading cannot be saved back as an edit.
    ''' </summary>
    Private BeziReload As Boolean = False
    ''' <summary>
    ''' Blocks re-entry into DataSourceReinicializacia and makes change events cancel while
    ''' collections are rebuilt.
    ''' </summary>
    Private BeziReinicializacia As Boolean = False
    ''' <summary>
    ''' Set once resources are released. From then on, reinitialisation, the change handlers and the
    ''' reload after activation all exit early.
    ''' </summary>
    Private UvolneneZdroje As Boolean = False
    ''' <summary>
    ''' Appointments that currently have a scheduler reminder. ZapamatajPripomienkuSchedulera
    ''' refreshes an entry and reports whether the appointment was in the set before.
    ''' </summary>
    Private ReadOnly PripomienkySchedulera As HashSet(Of Appointment) = New HashSet(Of Appointment)
    ''' <summary>
    ''' Each existing task's Pripomienka text and modified flag, captured in
    ''' AppointmentChanging/Inserting before the storage maps appointment fields onto the task.
    ''' Entries are removed as soon as they are consumed.
    ''' </summary>
    Private ReadOnly PripomienkyPredMapovanim As Dictionary(Of Appointment, StavPripomienkyPredMapovanim) = New Dictionary(Of Appointment, StavPripomienkyPredMapovanim)()

    ''' <summary>
    ''' Release order is handlers, timers, storage, collections and then the unit of work last,
    ''' because the collections and GoogleKalendar refer to it. UvolneneZdroje is set first, so a
    ''' second call does nothing.
    ''' </summary>
    Private Sub UvolniZdrojeKalendara()
        If UvolneneZdroje Then Exit Sub
        UvolneneZdroje = True

        PripomienkySchedulera.Clear()
        PripomienkyPredMapovanim.Clear()

        ' Undoes the AddHandler calls made in Inicializacia.
        If BSchedulerControl1 IsNot Nothing Then

            RemoveHandler BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
            RemoveHandler BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText
            RemoveHandler BSchedulerControl1.CustomizeAppointmentFlyout, AddressOf scheduler_CustomizeAppointmentFlyout
            RemoveHandler BSchedulerControl1.CustomDrawAppointmentFlyoutSubject, AddressOf scheduler_CustomDrawAppointmentFlyoutSubject
        End If

        If KalSchTimer IsNot Nothing Then
            KalSchTimer.Stop()
            RemoveHandler KalSchTimer.Tick, AddressOf OnKalSchTimer
            KalSchTimer.Dispose()
            KalSchTimer = Nothing
        End If

        If ReloadPoAktivaciiTimer IsNot Nothing Then
            ReloadPoAktivaciiTimer.Stop()
            RemoveHandler ReloadPoAktivaciiTimer.Tick, AddressOf ReloadPoAktivaciiTimer_Tick
            ReloadPoAktivaciiTimer.Dispose()
            ReloadPoAktivaciiTimer = Nothing
        End If

        Dim storage = BSchedulerStorageUloha1
        If storage IsNot Nothing Then
            RemoveHandler storage.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments

            ' Unbinds the collections before they and the storage are disposed. The control and
            ' the resource editor are detached only if they still point at this storage.
            storage.Appointments.DataSource = Nothing
            storage.Resources.DataSource = Nothing
            If BSchedulerControl1 IsNot Nothing AndAlso ReferenceEquals(BSchedulerControl1.Storage, storage) Then
                BSchedulerControl1.Storage = Nothing
            End If
            If RepositoryItemAppointmentResource1 IsNot Nothing Then
                RepositoryItemAppointmentResource1.Storage = Nothing
            End If

            ' Assigning Nothing to the WithEvents field detaches every Handles-clause handler of
            ' the storage before it is disposed.
            BSchedulerStorageUloha1 = Nothing
            storage.Dispose()
        End If


        UvolniKolekciu(XPCollectionSunUlohySchodzky)
        UvolniKolekciu(XPCollectionSunResource)
        UvolniKolekciu(XPCollectionPripady)

        Dim oGoogle = TryCast(oGoogleKalendar, GoogleKalendar)
        If oGoogle IsNot Nothing Then
            'GoogleKalendar otvára Google kalendár v samostatnom CalendarEditFormInstance,
            'ktorý môže po dispose stále referencovať tento UnitOfWork.
            oGoogle.UnitOfWorkGoogle = Nothing
        End If

        ' Disposed last, after every collection created on it.
        If calendarUOW IsNot Nothing Then
            calendarUOW.Dispose()
            calendarUOW = Nothing
        End If
    End Sub

    ''' <summary>
    ''' ByRef lets the caller's field become Nothing. Calling it again on the same field is a no-op.
    ''' </summary>
    Private Shared Sub UvolniKolekciu(ByRef kolekcia As XPCollectionSun)
        If kolekcia Is Nothing Then Exit Sub

        kolekcia.Dispose()
        kolekcia = Nothing
    End Sub

    ''' <summary>
    ''' Picks the background by KalendarFarbaPodlaValue. With 1 the user colour is used, with 2 the
    ''' activity colour. Any other value gives 0, including a missing field, which defaults to -1
    ''' and keeps the scheduler's own colour. For example, value 2 with KalendarFarbaAktivityArgb =
    ''' -16776961 paints the appointment with that ARGB colour.
    ''' </summary>
    Private Sub schedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)
        Dim appointment = e.ViewInfo.Appointment
        If appointment.IsDisposed Then Exit Sub

        Dim farbaPozadiaArgb As Integer
        ' Integer.TryParse runs on the string form of the field.
        Select Case DajCustomFieldInteger(appointment, "KalendarFarbaPodlaValue", -1)
            Case 1 'Užívateľ
                farbaPozadiaArgb = DajCustomFieldInteger(appointment, "KalendarFarbaUzivatelaArgb")
            Case 2 'Aktivita
                farbaPozadiaArgb = DajCustomFieldInteger(appointment, "KalendarFarbaAktivityArgb")
            Case Else
                farbaPozadiaArgb = 0
        End Select
        ' A missing or unparsable text colour gives 0, which leaves the foreground unchanged.
        Dim farbaTextuArgb = DajCustomFieldInteger(appointment, "KalendarForeColorArgb")

        FormatujUdalost(e, farbaPozadiaArgb, farbaTextuArgb)
    End Sub

    ''' <summary>
    ''' A value of 0 keeps the current appearance colour. If both colours end up as opaque white
    ''' (ToArgb = -1, that is 0xFFFFFFFF), the text is forced to black so it stays readable.
    ''' </summary>
    Private Shared Sub FormatujUdalost(e As AppointmentViewInfoCustomizingEventArgs, farbaPozadiaArgb As Integer, farbaTextuArgb As Integer)
        If farbaPozadiaArgb <> 0 Then e.ViewInfo.Appearance.BackColor = Color.FromArgb(farbaPozadiaArgb)
        If farbaTextuArgb <> 0 Then e.ViewInfo.Appearance.ForeColor = Color.FromArgb(farbaTextuArgb)

        If e.ViewInfo.Appearance.BackColor.ToArgb = -1 AndAlso e.ViewInfo.Appearance.ForeColor.ToArgb = -1 Then e.ViewInfo.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' When IsEmpty reports the custom text empty, the scheduler's default text stays.
    ''' </summary>
    Private Sub schedulerControl1_InitAppointmentDisplayText(sender As Object, e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs)
        Dim text = DajUdalostText(e.ViewInfo.Appointment)
        If text.IsEmpty Then Exit Sub

        e.Text = text
    End Sub

    ''' <summary>
    ''' bezMiesta selects the variant without the location, used by the flyout, which shows the
    ''' location separately. Disposed appointments yield Nothing.
    ''' </summary>
    Private Shared Function DajUdalostText(appointment As Appointment, Optional bezMiesta As Boolean = False) As String
        If appointment.IsDisposed Then Return Nothing

        Dim nazovCustomField = If(bezMiesta, "KalendarDisplayTextBezMiesta", "KalendarDisplayText")
        Return DajCustomFieldString(appointment, nazovCustomField)
    End Function

    ''' <summary>
    ''' Nothing and DBNull both become Nothing. Any other value is turned into a string.
    ''' </summary>
    Private Shared Function DajCustomFieldString(appointment As Appointment, nazovCustomField As String) As String
        Dim hodnota = appointment.CustomFields(nazovCustomField)
        If hodnota Is Nothing OrElse hodnota Is DBNull.Value Then Return Nothing

        Return Convert.ToString(hodnota)
    End Function

    ''' <summary>
    ''' Works through the string form, so 5 and "5" both give 5. A missing field, DBNull, "abc" or
    ''' "5.5" gives predvolenaHodnota.
    ''' </summary>
    Private Shared Function DajCustomFieldInteger(appointment As Appointment, nazovCustomField As String, Optional predvolenaHodnota As Integer = 0) As Integer
        Dim hodnota = appointment.CustomFields(nazovCustomField)
        If hodnota Is Nothing OrElse hodnota Is DBNull.Value Then Return predvolenaHodnota

        Dim cislo As Integer
        If Integer.TryParse(Convert.ToString(hodnota), cislo) Then Return cislo

        Return predvolenaHodnota
    End Function

    ''' <summary>
    ''' HTML interpretation is switched off in all seven views, so markup in the custom display text
    ''' is not rendered as formatting.
    ''' </summary>
    Protected Overrides Sub SetViewStartTime()
        MyBase.SetViewStartTime()
        With BSchedulerControl1
            .DayView.AppointmentDisplayOptions.AllowHtmlText = False
            .WeekView.AppointmentDisplayOptions.AllowHtmlText = False
            .MonthView.AppointmentDisplayOptions.AllowHtmlText = False
            .WorkWeekView.AppointmentDisplayOptions.AllowHtmlText = False
            .TimelineView.AppointmentDisplayOptions.AllowHtmlText = False
            .GanttView.AppointmentDisplayOptions.AllowHtmlText = False
            .FullWeekView.AppointmentDisplayOptions.AllowHtmlText = False
        End With
    End Sub

    ''' <summary>
    ''' Timeline-only setup: the other views are disabled, appointments are grouped by resource with
    ''' resource headers shown, and the view starts at the current time.
    ''' </summary>
    Public Sub NastavParametreBshcduleruTimeLine()
        BSchedulerControl1.Views.AgendaView.Enabled = False
        BSchedulerControl1.Views.DayView.Enabled = False
        BSchedulerControl1.Views.GanttView.Enabled = False
        BSchedulerControl1.Views.MonthView.Enabled = False
        BSchedulerControl1.Views.WeekView.Enabled = False
        BSchedulerControl1.Views.WorkWeekView.Enabled = False
        BSchedulerControl1.Views.TimelineView.CellsAutoHeightOptions.Enabled = False


        BSchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        BSchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        BSchedulerControl1.Views.TimelineView.ShowResourceHeaders = True
        BSchedulerControl1.Start = Now

    End Sub

    ''' <summary>
    ''' Overridable so a derived panel can use another storage. Assigning the WithEvents field
    ''' connects the Handles clauses. It must run before Load, which adds FetchAppointments to this
    ''' storage.
    ''' </summary>
    Public Overridable Sub SetSchedulerStorage(ByVal lAplikacia As AplikaciaWinEcoSun)
        BSchedulerStorageUloha1 = New bSchedulerStorageUloha(lAplikacia.AplikaciaData)
    End Sub

    ''' <summary>
    ''' DataSourceReinicializacia passes the old criteria so the rebuilt collection keeps the
    ''' previous filter.
    ''' </summary>
    Private Function DajNewXPCollectionSunUlohySchodzky(Optional odlozeneCriteria As CriteriaOperator = Nothing) As ObneDor.Fw.Data.XPCollectionSun
        Dim collectionsource As XPCollectionSun
        If odlozeneCriteria Is Nothing Then
            collectionsource = New XPCollectionSun(calendarUOW, GetType(tUloha), False)
        Else
            collectionsource = New XPCollectionSun(calendarUOW, GetType(tUloha), odlozeneCriteria, New SortProperty() {})
        End If

        ' With DeleteObjectOnRemove, removing an appointment from the storage deletes the backing
        ' task object instead of merely dropping it from the list.
        collectionsource.DeleteObjectOnRemove = True

        Return collectionsource
    End Function

    ''' <summary>
    ''' With Obvofen, resources are activity categories ordered by PoradieRiadku. Otherwise they
    ''' come from tUloha.GetResourcesCollection.
    ''' </summary>
    Private Function DajNewXPCollectionSunResource() As ObneDor.Fw.Data.XPCollectionSun
        If oAplikaciaData.SpolocneAppData.Obvofen = True Then
            Return New XPCollectionSun(calendarUOW, GetType(tKategoriaAktivity), Nothing, New SortProperty() {
                        New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        Else
            Return tUloha.GetResourcesCollection(calendarUOW)
        End If
    End Function

    Private Function DajNewXPCollectionPripady() As ObneDor.Fw.Data.XPCollectionSun

        Return New XPCollectionSun(calendarUOW, GetType(tPripad), False)

    End Function

    ''' <summary>
    ''' Both branches build the same resource collection. They differ only in typResource, which
    ''' tells the storage what object type the resource rows are.
    ''' </summary>
    Public Overridable Sub SetXPCollectionDatasource()
        XPCollectionSunUlohySchodzky = DajNewXPCollectionSunUlohySchodzky(Nothing)

        If oAplikaciaData.SpolocneAppData.Obvofen = True Then
            XPCollectionSunResource = DajNewXPCollectionSunResource()
            BSchedulerStorageUloha1.typResource = GetType(tKategoriaAktivity)
        Else
            XPCollectionSunResource = DajNewXPCollectionSunResource()
            BSchedulerStorageUloha1.typResource = GetType(ObneDor.Fw.Data.tUzivatel)
        End If

        XPCollectionPripady = DajNewXPCollectionPripady()

    End Sub

    ''' <summary>
    ''' Leaves the default flyout when there is no custom text. Otherwise the subject becomes the
    ''' text without the location, because the location row is shown separately, and the reminder
    ''' row is hidden.
    ''' </summary>
    Public Sub scheduler_CustomizeAppointmentFlyout(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.CustomizeAppointmentFlyoutEventArgs)
        Dim text = DajUdalostText(e.Appointment, True)
        If text.IsEmpty Then Exit Sub

        e.ShowSubject = True
        e.Subject = text
        e.ShowReminder = False
        e.ShowLocation = True
        e.ShowEndDate = True
        e.ShowStartDate = True
        e.ShowStatus = True

    End Sub

    Public Shared Sub scheduler_CustomDrawAppointmentFlyoutSubject(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.CustomDrawAppointmentFlyoutSubjectEventArgs)
    End Sub

    ''' <summary>
    ''' Order matters. Storage first, then the application references that the unit of work needs,
    ''' then the unit of work, collections, bindings and helpers. GoogleKalendar is created last on
    ''' the same calendarUOW.
    ''' </summary>
    Public Sub Inicializacia(ByVal lAplikacia As AplikaciaWinEcoSun)

        SetSchedulerStorage(lAplikacia)

        AddHandler BSchedulerControl1.AppointmentViewInfoCustomizing, AddressOf schedulerControl1_AppointmentViewInfoCustomizing
        AddHandler BSchedulerControl1.InitAppointmentDisplayText, AddressOf schedulerControl1_InitAppointmentDisplayText
        AddHandler BSchedulerControl1.CustomizeAppointmentFlyout, AddressOf scheduler_CustomizeAppointmentFlyout
        AddHandler BSchedulerControl1.CustomDrawAppointmentFlyoutSubject, AddressOf scheduler_CustomDrawAppointmentFlyoutSubject

        oAplikacia = lAplikacia
        NazovPracovnehoPrvku = Me.Name
        oAplikaciaData = lAplikacia.AplikaciaData
        oAplikaciaWin = lAplikacia

        ' True keeps a unit of work that already exists.
        VytvorANastavNovyCalendarUow(True)
        SetXPCollectionDatasource()

        Dim vTime As DateTime = Now

        ' Also set by the factory method; repeated here for the collection bound below.
        XPCollectionSunUlohySchodzky.DeleteObjectOnRemove = True
        'tu pridel http://www.devexpress.com/Support/Center/Example/Details/E3943
        RepositoryItemAppointmentResource1.SchedulerControl = BSchedulerControl1
        RepositoryItemAppointmentResource1.Storage = BSchedulerStorageUloha1

        BSchedulerStorageUloha1.Appointments.DataSource = XPCollectionSunUlohySchodzky
        BSchedulerStorageUloha1.Resources.DataSource = XPCollectionSunResource

        ' The storage raises no reminder alerts. Reminder values are still copied onto tasks by
        ' UpravUlohu.
        BSchedulerStorageUloha1.EnableReminders = False
        BSchedulerControl1.Storage = BSchedulerStorageUloha1

        BSchedulerControl1.Start = Date.Today

        ' The helpers receive the current collections. DataSourceReinicializacia later hands them
        ' replacements through NastavKolekciu.
        VyberUzivatelov = New VyberUzivatelovHelper(Me, BarEditItemUzivatelia)
        VyberStavuUlohy = New VyberStavUlohyHelper(Me, BarEditItemStav)
        VyberUzivateliaViaceri = New VyberUzivateliaViaceriHelper(Me, BarEditItemUzivateliaViaceri, XPCollectionSunResource)
        VyberPripadov = New VyberPripadovHelper(Me, BarEditItemPripady, XPCollectionPripady)
        NaplnResourceZdroj()
        oGoogleKalendar = New GoogleKalendar(oAplikaciaWin, Me, calendarUOW)

        ' Obvofen shows the single-user picker, otherwise the multi-user picker. Evtevo controls
        ' the cases picker.
        If oAplikaciaData.SpolocneAppData.Obvofen Then
            BarEditItemUzivatelia.Visibility = XtraBars.BarItemVisibility.Always
            BarEditItemUzivateliaViaceri.Visibility = XtraBars.BarItemVisibility.Never

        Else
            BarEditItemUzivatelia.Visibility = XtraBars.BarItemVisibility.Never
            BarEditItemUzivateliaViaceri.Visibility = XtraBars.BarItemVisibility.Always
        End If

        If oAplikaciaData.SpolocneAppData.Evtevo Then
            BarEditItemPripady.Visibility = XtraBars.BarItemVisibility.Always
        Else
            BarEditItemPripady.Visibility = XtraBars.BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' With True, a unit of work is created only when none exists. With False, the old one is
    ''' always disposed and replaced. NerobCriteria is set under Cyreza in both cases.
    ''' </summary>
    Public Sub VytvorANastavNovyCalendarUow(vytvorLenAkJeNothing As Boolean)
        'Vytvor len ak možno a je treba
        If calendarUOW Is Nothing OrElse vytvorLenAkJeNothing = False Then
            'Bez uvoľnenia použitých zdrojov zvýši spotrebu pamäti.
            If Not vytvorLenAkJeNothing Then
                ' The old session is disposed before it is replaced, so objects loaded in it must
                ' not be used afterwards.
                If calendarUOW IsNot Nothing Then calendarUOW.Dispose()
                calendarUOW = Nothing
            End If

            calendarUOW = New UnitOfWorkEcoSun(oAplikaciaData)
        End If


        ' Sets NerobCriteria only to True. Without Cyreza the new session keeps its default.
        If oAplikaciaData.SpolocneAppData.Cyreza Then
            calendarUOW.NerobCriteria = True
        End If


    End Sub

    ''' <summary>
    ''' Option Compare Text makes the &lt;&gt; "All" test case-insensitive, so "all" also shows
    ''' every resource. Otherwise any resource whose Id does not Equal the selected value is hidden.
    ''' Equals compares objects, so a Guid Id never matches the same Guid held as a string.
    ''' </summary>
    Private Sub schedulerStorage1_FilterResource(sender As Object, e As PersistentObjectCancelEventArgs) Handles BSchedulerStorageUloha1.FilterResource
        If BarEditItemResources.EditValue IsNot Nothing AndAlso BarEditItemResources.EditValue.ToString <> "All" Then
            If Not DirectCast(e.Object, Resource).Id.Equals(BarEditItemResources.EditValue) Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The whole refresh runs under BeziReload, so change events it triggers are cancelled. After a
    ''' task-type change error the data source is rebuilt and the refresh retried once; a second
    ''' failure propagates.
    ''' </summary>
    Overrides Sub RefreshKalendar()
        Dim obnovKalendar As Action = Sub()
                                          RefreshKalendarData()
                                          BSchedulerControl1.RefreshData()
                                          BSchedulerControl1.ActiveView.LayoutChanged()
                                      End Sub

        NacitajKalendarData(Sub()
                                Try
                                    obnovKalendar()
                                Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
                                    DataSourceReinicializacia()
                                    obnovKalendar()
                                End Try
                            End Sub)
    End Sub

    ''' <summary>
    ''' Rebuilds the session and all three collections while keeping the current task criteria.
    ''' BeginUpdate/EndUpdate keeps the control from redrawing against half-replaced sources.
    ''' </summary>
    Public Overrides Sub DataSourceReinicializacia()
        If BeziReinicializacia OrElse UvolneneZdroje Then Exit Sub
        BeziReinicializacia = True
        Try

            Dim aktualneCriteria As CriteriaOperator = Nothing
            If XPCollectionSunUlohySchodzky IsNot Nothing Then aktualneCriteria = XPCollectionSunUlohySchodzky.Criteria

            BSchedulerControl1.BeginUpdate()
            Try
                ' Sources are unbound first so the storage never reads a disposed collection.
                BSchedulerStorageUloha1.Appointments.DataSource = Nothing
                BSchedulerStorageUloha1.Resources.DataSource = Nothing

                UvolniKolekciu(XPCollectionSunUlohySchodzky)
                UvolniKolekciu(XPCollectionSunResource)
                UvolniKolekciu(XPCollectionPripady)

                ' The new session must exist before the factory methods below, which all build on
                ' calendarUOW.
                VytvorANastavNovyCalendarUow(False)

                XPCollectionSunUlohySchodzky = DajNewXPCollectionSunUlohySchodzky(aktualneCriteria)
                XPCollectionSunResource = DajNewXPCollectionSunResource()
                XPCollectionPripady = DajNewXPCollectionPripady()

                If VyberUzivateliaViaceri IsNot Nothing Then VyberUzivateliaViaceri.NastavKolekciu(XPCollectionSunResource)
                If VyberPripadov IsNot Nothing Then VyberPripadov.NastavKolekciu(XPCollectionPripady)

                Dim oGoogle = TryCast(oGoogleKalendar, GoogleKalendar)
                If oGoogle IsNot Nothing Then
                    oGoogle.UnitOfWorkGoogle = calendarUOW
                End If

                BSchedulerStorageUloha1.Appointments.DataSource = XPCollectionSunUlohySchodzky
                BSchedulerStorageUloha1.Resources.DataSource = XPCollectionSunResource

                ' Forced, because the selection usually still lies inside lastFetchedInterval and
                ' the new collection would stay empty.
                FetchData(True)
            Finally
                BSchedulerControl1.EndUpdate()
            End Try

        Finally
            BeziReinicializacia = False
        End Try
    End Sub

    ''' <summary>
    ''' Restores the previous value rather than False. Nested calls, such as RefreshKalendar calling
    ''' RefreshKalendarData, keep the flag set until the outermost one ends.
    ''' </summary>
    Private Sub NacitajKalendarData(nacitanie As Action)
        Dim povodnyStavBeziReload = BeziReload

        BeziReload = True
        Try
            nacitanie.Invoke()
        Finally
            BeziReload = povodnyStavBeziReload
        End Try
    End Sub

    ''' <summary>
    ''' Runs the base refresh under BeziReload.
    ''' </summary>
    Overrides Sub RefreshKalendarData()
            NacitajKalendarData(Sub()
                                MyBase.RefreshKalendarData()
                            End Sub)
    End Sub

    ''' <summary>
    ''' A timeline scale width of 0 or less becomes 50, and a negative work-week column width
    ''' becomes 0. Work-time bounds are hours, so a start of 7.5 gives 07:30.
    ''' </summary>
    Public Sub NastavRozmeryPreKalendarView()
        BSchedulerControl1.BeginUpdate()
        Dim nastavenia = ADE.Nastavenia.Uzivatel

        Dim sirkaCasovejIndikacie = nastavenia.KalendarTimelineScaleWidth
        If sirkaCasovejIndikacie <= 0 Then sirkaCasovejIndikacie = 50
        BSchedulerControl1.TimelineView.GetBaseTimeScale().Width = sirkaCasovejIndikacie

        Dim sirkaTyzdnaPrac = nastavenia.KalendarWorkWeekViewWidth
        If sirkaTyzdnaPrac < 0 Then sirkaTyzdnaPrac = 0
        BSchedulerControl1.WorkWeekView.ColumnWidth = sirkaTyzdnaPrac

        BSchedulerControl1.WorkWeekView.ShowWorkTimeOnly = nastavenia.KalendarWorkWeekViewShowWorkTimeOnly
        BSchedulerControl1.WorkWeekView.WorkTime = New TimeOfDayInterval(TimeSpan.FromHours(nastavenia.KalendarWorkWeekViewWorkTimeStart), TimeSpan.FromHours(nastavenia.KalendarWorkWeekViewWorkTimeEnd))

        BSchedulerControl1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Applies only when reverse scrolling is enabled. The existing mouse handler service is
    ''' wrapped in MyMouseHandlerService and registered in its place.
    ''' </summary>
    Private Sub NastavSCheduleruVlastnuMouseHandlerService()
        Dim nastavenia = ADE.Nastavenia.Uzivatel
        If nastavenia.KalendarTimelineScaleReverzeScrollovanie Then
            Dim scheduler = BSchedulerControl1
            Dim current As DevExpress.Services.IMouseHandlerService = Nothing
            Dim newService As DevExpress.Services.IMouseHandlerService = Nothing

            current = CType(scheduler.GetService(GetType(DevExpress.Services.IMouseHandlerService)), DevExpress.Services.IMouseHandlerService)
            If current IsNot Nothing Then newService = New VyberStavUlohyHelper.MyMouseHandlerService(scheduler, current)

            BSchedulerControl1.RemoveService(GetType(DevExpress.Services.IMouseHandlerService))
            BSchedulerControl1.AddService(GetType(DevExpress.Services.IMouseHandlerService), newService)
        End If

    End Sub

    ''' <summary>
    ''' On a task-type change error the sources are rebuilt and the fetch retried once.
    ''' </summary>
    Public Sub schedulerStorage1_FetchAppointments(sender As Object, e As FetchAppointmentsEventArgs)
        Dim nacitajData As Action = Sub()
                                        FetchData()
                                    End Sub

        Try
            nacitajData()
        Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
            DataSourceReinicializacia()
            nacitajData()
        End Try
    End Sub

    ''' <summary>
    ''' The range is padded by PadDni days on both sides. With last interval 1st–24th, a selection
    ''' of 10th–16th loads nothing. A selection of 20th–26th fails the check (26th is not before
    ''' 24th) and reloads 12th to 3rd of the next month. The comparison is strict, so a selection
    ''' starting exactly on the stored start also reloads.
    ''' </summary>
    Public Sub FetchData(Optional force As Boolean = False)
        Dim Start = BSchedulerControl1.SelectedInterval.Start
        Dim End1 = BSchedulerControl1.SelectedInterval.End

        If DataovyNavigato IsNot Nothing Then
            If Start > DataovyNavigato.StartDate Then Start = DataovyNavigato.StartDate
            If End1 < DataovyNavigato.EndDate Then End1 = DataovyNavigato.EndDate
        End If

        Dim PadDni = 8
        Dim Padding = TimeSpan.FromDays(PadDni)
        If (Start > lastFetchedInterval.Start AndAlso End1 < lastFetchedInterval.End) = False Or force Then

            'Reloaduj
            Dim uzvatel As ObneDor.Fw.Data.eOpravnenieAgendaUzivatel = _
                oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Kalendar", Nothing, False)

            Dim cri2 As CriteriaOperator = Nothing
            Select Case uzvatel
                Case eOpravnenieAgendaUzivatel.Záznamy
                    cri2 = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zodpovedny.Oid = ?",
                                                                            oAplikaciaData.AktualnyUzivatel.Oid)
                Case eOpravnenieAgendaUzivatel.Skupiny
                    cri2 = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zodpovedny.Skupina.Oid = ?",
                                                                            oAplikaciaData.AktualnyUzivatel.Skupina.Oid)
            End Select


            ' Matches tasks that start in the window, end in the window, or span it completely,
            ' and that have Kalendar set. UpravUlohu sets that flag on every task saved from the
            ' scheduler.
            Dim cri As CriteriaOperator = CriteriaOperator.Parse(
                "((Termin >= ? AND Termin <= ?) OR (TerminDo >= ? AND TerminDo <= ?) OR (Termin <= ? AND TerminDo >= ?)) AND Kalendar=?",
                Start.AddDays(-PadDni), End1.AddDays(PadDni),
                Start.AddDays(-PadDni), End1.AddDays(PadDni),
                Start.AddDays(-PadDni), End1.AddDays(PadDni), True)

            ' Stored with the same padding as the criteria, so later fetches compare against the
            ' loaded range.
            lastFetchedInterval = New TimeInterval(Start.Subtract(Padding), End1.Add(Padding))

            If XPCollectionSunUlohySchodzky Is Nothing Then XPCollectionSunUlohySchodzky = New XPCollectionSun(calendarUOW, GetType(tUloha), cri, New SortProperty() {})


            Dim kurzor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If oAplikaciaData.SpolocneAppData.Cyreza Then XPCollectionSunUlohySchodzky.NoSecurity = True
            Try
                ' Runs under BeziReload so events raised while the collection reloads are
                ' cancelled.
                NacitajKalendarData(Sub()
                                        XPCollectionSunUlohySchodzky.Criteria =
                                        CriteriaOperator.And(cri, CriteriaOperatorUlohyPodlaResourcu,
                                                             CriteriaPodlaStavuUlohy, cri2, CriteriaUzivatel)

                                        XPCollectionSunUlohySchodzky.LoadingEnabled = True
                                        ' Reading Count makes the collection load with the new
                                        ' criteria. The caption shows the padded range and the
                                        ' number of records.
                                        BarStaticRozsah.Caption = String.Format(My.Resources.Resources.Pro_uPanelKalendarEcoSun_NacitaneData012Zaznamov,
                                                                                       Start.AddDays(-PadDni).ToLongDateString(),
                                                                                       End1.AddDays(PadDni).ToLongDateString(),
                                                                                       XPCollectionSunUlohySchodzky.Count)

                                    End Sub
                                    )
            Finally
                System.Windows.Forms.Cursor.Current = kurzor
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces the scheduler's built-in edit form with the application's task forms. e.Handled is
    ''' set on every path that completes or is refused, so the built-in form never opens afterwards.
    ''' </summary>
    Private Sub UPanelKalendar1_OnShowForm(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs
                  ) Handles Me.OnShowForm

        'Je to tu aby sme nerobili Commit ked nie je dany EditForm
        FormCommit = True
        Try

            Dim PrvokUdalostiZKalendara As tUloha = Nothing
            Try
                ' No source object means a new appointment, which opens the form in Insert mode.
                PrvokUdalostiZKalendara = DirectCast(e.Appointment.GetSourceObject(BSchedulerStorageUloha1), tUloha)
            Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
                ' The appointment's task changed type in the database. The sources are rebuilt and
                ' the user is asked to open it again.
                DataSourceReinicializacia()
                e.Handled = True
                Info.Zakaz(My.Resources.Resources.Pro_uPanelKalendarEcoSun_UloheNiektoZmenilDatabazovyTypOtvorteJuEsteRaz)
                Exit Sub
            End Try


            Dim EditParametre As New EditDetailParametre
            EditParametre.EditObjectType = GetType(tUloha)

            EditParametre.Commit = True

            EditParametre.AplikaciaWin = oAplikaciaWin
            ' The form edits in the calendar's own session, so saved changes show up in the bound
            ' collections.
            EditParametre.Uow = calendarUOW

            EditParametre.PanelGrid = Nothing
            If PrvokUdalostiZKalendara Is Nothing Then
                EditParametre.EditObject = Nothing
                EditParametre.EditMod = EditMod.Insert

            Else
                EditParametre.EditObject = PrvokUdalostiZKalendara
                EditParametre.EditMod = EditMod.Edit
            End If

            Dim PomocnyObjektSChedulera As New PomocnyObjektScheduler
            PomocnyObjektSChedulera.apt = e.Appointment
            ' A new appointment spanning midnight to midnight, such as one created in a month
            ' cell, gets a 30-minute slot. For today, the current time goes to
            ' ZaokruhlitCasNaHodiny; for another day, that day's date does.
            If PrvokUdalostiZKalendara Is Nothing AndAlso
                    (PomocnyObjektSChedulera.apt.Start.Hour = 0 And PomocnyObjektSChedulera.apt.End.Hour = 0) Then
                Dim d As Date = Date.Now
                If Not PomocnyObjektSChedulera.apt.Start.Date.Equals(Now.Date) Then d = PomocnyObjektSChedulera.apt.Start.Date
                PomocnyObjektSChedulera.apt.Start = DataSpolFun.ZaokruhlitCasNaHodiny(d)
                PomocnyObjektSChedulera.apt.End = PomocnyObjektSChedulera.apt.Start.AddMinutes(30)
            End If

            PomocnyObjektSChedulera.control = BSchedulerControl1
            PomocnyObjektSChedulera.openRecurrenceForm = e.OpenRecurrenceForm
            EditParametre.PomocnyObjekt = PomocnyObjektSChedulera

            ' ?. gives Nothing for a new appointment, which If treats as False, so new ones use
            ' DajUlohaEditForm.
            If PrvokUdalostiZKalendara?.Cmms Then
                Select Case PrvokUdalostiZKalendara.TypUdrzby
                    Case eTypUdrzby.Neplánovaná
                        AppForm = New EditPoziadavka(EditParametre)
                    Case eTypUdrzby.Plánovaná
                        AppForm = New EditPlanovanieUdrzby(EditParametre)
                    Case eTypUdrzby.Prediktívna

                End Select
            Else
                AppForm = SpolFunES.DajUlohaEditForm(EditParametre)
            End If

            ' Under Cyreza, a task whose save is forbidden is not opened. The event is marked
            ' handled, so the scheduler's own form does not appear either.
            If oAplikaciaData.SpolocneAppData.Cyreza AndAlso
                EditParametre.EditMod = EditMod.Edit AndAlso AppForm.EditObject.ZakazanySave Then
                e.Handled = True
                AppForm = Nothing
                Exit Sub
            End If

            ' Stops a pending reload after activation so collections are not reloaded under the
            ' open dialog.
            ZrusOdlozenyReloadPoAktivacii()
            AppForm.ShowDialog()
            e.DialogResult = AppForm.DialogResult


            ' After an insert, a confirmed appointment with a Guid resource is selected.
            ' Otherwise, including other form types, the collections are reloaded. The calendar is
            ' refreshed in both cases.
            If EditParametre.EditMod = EditMod.Insert Then
                Dim apt As DevExpress.XtraScheduler.Appointment
                If TypeOf AppForm Is EditUlohaBase Then
                    apt = DirectCast(AppForm, EditUlohaBase).apt
                    If AppForm.DialogResult <> DialogResult.Cancel And apt.ResourceId.GetType = GetType(Guid) Then
                        BSchedulerControl1.ActiveView.SelectAppointment(apt)
                    Else
                        ReloadCollections()
                    End If
                Else
                    ReloadCollections()
                End If
                RefreshKalendar()

            End If

            e.Handled = True
            AppForm = Nothing
        Finally
            ' Runs on Exit Sub and on exceptions too, so FormCommit never stays True after the
            ' form.
            AppForm = Nothing
            FormCommit = False
        End Try
    End Sub

    ''' <summary>
    ''' Also serves AppointmentInserting. Changes are refused while data is being reloaded, rebuilt
    ''' or released.
    ''' </summary>
    Private Sub OnAppointmentChanging(sender As Object, e As PersistentObjectCancelEventArgs) Handles BSchedulerStorageUloha1.AppointmentChanging,
                                                                                                      BSchedulerStorageUloha1.AppointmentInserting

        If BeziReinicializacia OrElse BeziReload OrElse UvolneneZdroje Then
            e.Cancel = True
            Exit Sub
        End If

        Dim apt = TryCast(e.Object, Appointment)
        If apt Is Nothing Then Exit Sub


        Dim uloha As tUloha = Nothing
        Try
            uloha = TryCast(apt.GetSourceObject(BSchedulerStorageUloha1), tUloha)
        Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
            Exit Sub
        End Try

        ' Snapshots only existing, live tasks of this session. New objects have no stored
        ' Pripomienka to preserve.
        If uloha IsNot Nothing AndAlso Not uloha.IsDisposed AndAlso
                ReferenceEquals(uloha.Session, calendarUOW) AndAlso
                Not calendarUOW.IsNewObject(uloha) Then
            PripomienkyPredMapovanim(apt) = New StavPripomienkyPredMapovanim With {.Uloha = uloha,
                .Text = uloha.Pripomienka,
                .BolaZmenena = uloha.ClassInfo.GetMember("Pripomienka").GetModified(uloha)}
        End If
    End Sub

    ''' <summary>
    ''' Deletes are refused during reload, rebuild or release, so a disappearing row is not saved as
    ''' a deletion.
    ''' </summary>
    Private Sub BSchedulerStorageSchodzka1_AppointmentDeleting(sender As Object, e As PersistentObjectCancelEventArgs) Handles BSchedulerStorageUloha1.AppointmentDeleting
        If BeziReinicializacia OrElse BeziReload OrElse UvolneneZdroje Then
            e.Cancel = True
            Exit Sub
        End If

        'Kvôli automatickému editu pripomienky pre Outlook Export
        MyBase.AppointmentDeleting(calendarUOW, BSchedulerStorageUloha1, e)
    End Sub

    Private Sub OnAppointmentDeleted(sender As Object, e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsDeleted
        If BeziReinicializacia OrElse BeziReload OrElse UvolneneZdroje Then Exit Sub

        ' Under a form, the session is committed here only when no form object is open. Otherwise
        ' the base class handles the deletion.
        If FormCommit Then
            If AppForm Is Nothing Then calendarUOW.CommitChanges()
        Else
            AppointmentsDeleted(calendarUOW, BSchedulerStorageUloha1, e)
        End If

        If DirectCast(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).KalendarAutomatickyExport Then ExportujDoOutlooku()
    End Sub

    Private Sub OnAppointmentsInserted(sender As Object, e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsInserted
        ' Under a form only the reminder bookkeeping is updated. Otherwise UpravUlohu runs with
        ' vlozene = True, because freshly inserted tasks are new objects, and AppointmentSave is
        ' called with 0; the change handler passes 1.
        If BeziReinicializacia OrElse BeziReload OrElse UvolneneZdroje Then Exit Sub

        If FormCommit Then
            For Each appointment As Appointment In e.Objects
                Dim resultUloha = appointment.GetSourceObject(BSchedulerStorageUloha1)

                Dim uloha = TryCast(resultUloha, tUloha)
                PripomienkyPredMapovanim.Remove(appointment)
                ZapamatajPripomienkuSchedulera(appointment)
            Next
        Else
            UpravUlohu(e, True)


            AppointmentSave(calendarUOW, BSchedulerStorageUloha1, e, 0)

        End If
    End Sub

    Private Sub OnAppointmentsChanged(sender As Object, e As PersistentObjectsEventArgs) Handles BSchedulerStorageUloha1.AppointmentsChanged
        If BeziReinicializacia OrElse BeziReload OrElse UvolneneZdroje Then Exit Sub

        If FormCommit Then
            ' Validates every appointment before committing. An appointment without a matching
            ' existing task throws after a rebuild.
            If AppForm Is Nothing Then OverZdrojeUloh(e)

            For Each appointment As Appointment In e.Objects
                Dim jePripomienkaSchedulera = ZapamatajPripomienkuSchedulera(appointment)

                Dim stavPripomienkyPredMapovanim As StavPripomienkyPredMapovanim = Nothing
                Dim appointmentId As Guid
                ' Restores the pre-mapping reminder text only when the snapshot is for the same
                ' live task in this session and the appointment Id parses to that task's Oid.
                If PripomienkyPredMapovanim.TryGetValue(appointment, stavPripomienkyPredMapovanim) AndAlso
                        Not stavPripomienkyPredMapovanim.Uloha.IsDisposed AndAlso ReferenceEquals(stavPripomienkyPredMapovanim.Uloha.Session, calendarUOW) AndAlso
                        Guid.TryParse(Convert.ToString(appointment.Id), appointmentId) AndAlso
                        stavPripomienkyPredMapovanim.Uloha.Oid = appointmentId Then
                    ZachovajSamostatnuPripomienku(appointment, stavPripomienkyPredMapovanim.Uloha, jePripomienkaSchedulera)
                End If
                ' Removed in every case so snapshots do not pile up.
                PripomienkyPredMapovanim.Remove(appointment)
            Next

            If AppForm Is Nothing Then calendarUOW.CommitChanges()
        Else
            UpravUlohu(e)
            AppointmentSave(calendarUOW, BSchedulerStorageUloha1, e, 1)
        End If

        ' The 1 ms timer defers the refresh click until the current storage event has returned.
        If RefreshNeeded Then
            RefreshNeeded = False
            If IsNothing(KalSchTimer) Then
                KalSchTimer = New Timer
                KalSchTimer.Interval = 1
            End If
            AddHandler KalSchTimer.Tick, AddressOf OnKalSchTimer
            KalSchTimer.Enabled = True

        End If

        RefreshKalendarData()

        ' BeginInvoke postpones the export until the current event has finished.
        If DirectCast(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).KalendarAutomatickyExport Then BeginInvoke(New MethodInvoker(Sub() ExportujDoOutlooku()))
    End Sub

    ''' <summary>
    ''' Automatic export: DoEvents lets queued UI messages run, the storage is refreshed, and an
    ''' empty OutlookKalendar falls back to KalendarCesty(0). Failures only reach debug output.
    ''' </summary>
    Private Sub ExportujDoOutlooku()
        Try
            Application.DoEvents()
            BSchedulerStorageUloha1?.RefreshData()

            Dim synch As New OutlookSynchronizacia(BSchedulerStorageUloha1, oAplikaciaWin)
            Dim kalendarCesta = DirectCast(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).OutlookKalendar
            If String.IsNullOrEmpty(kalendarCesta) Then kalendarCesta = OutlookSynchronizacia.KalendarCesty(0)
            If Not synch.Inicializacia(kalendarCesta) Then Exit Sub
            synch.Export()
        Catch ex As Exception
            'Export je automatický proces a neni treba dat users chybu pri ktorej nemože nič robiť.
            Debug.WriteLine("Chyba pri exporte do Outlooku: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One-shot: the timer is disabled and its handler removed before the refresh click.
    ''' </summary>
    Sub OnKalSchTimer(ByVal sender As Object, ByVal e As EventArgs)
        KalSchTimer.Enabled = False
        RemoveHandler KalSchTimer.Tick, AddressOf OnKalSchTimer

        BarButtonRefresh.PerformClick()
    End Sub


    ''' <summary>
    ''' Throws when the Id is not a non-empty Guid, when no task backs the appointment, or when the
    ''' task is disposed, belongs to another session, has a different Oid, is deleted or, unless the
    ''' appointment was just inserted, is new. Such an appointment must not be saved as an existing task.
    ''' </summary>
    Private Function DajExistujucuUlohuZAppointment(apt As Appointment, Optional vlozena As Boolean = False) As tUloha
        Dim uid As Guid
        Dim oidParsovaty = apt IsNot Nothing AndAlso Guid.TryParse(Convert.ToString(apt.Id), uid)
        ' Each message receives the ZobrazPozor flag as {0}, and the Oid as {1} where used.
        If Not oidParsovaty OrElse uid = Guid.Empty Then Throw New Exception(
            String.Format(My.Resources.Pro_uPanelKalendarEcoSun_0PrvokUdalostiVKalendariNemaOid,
                          GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace))

        Dim uloha As tUloha = TryCast(apt.GetSourceObject(BSchedulerStorageUloha1), tUloha)
        If uloha Is Nothing Then Throw New Exception(
            String.Format(My.Resources.Pro_uPanelKalendarEcoSun_0UlohaZKalendaraNeexistujeVDatabazeOid1,
                          GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace, uid))
        ' vlozena lets appointments from AppointmentsInserted through even though their task is
        ' still a new object.
        If uloha.IsDisposed OrElse Not ReferenceEquals(uloha.Session, calendarUOW) OrElse uloha.Oid <> uid OrElse uloha.IsDeleted OrElse (Not vlozena AndAlso calendarUOW.IsNewObject(uloha)) Then Throw New Exception(
            String.Format(My.Resources.Pro_uPanelKalendarEcoSun_0KalendarSaPokusilUlozitExistujucuUlohuAkoNovyZaznam,
                          GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace, uid))

        Return uloha
    End Function

    ''' <summary>
    ''' Pairs each appointment with its validated task, in event order. On any failure the sources
    ''' are rebuilt and the original exception is rethrown unchanged.
    ''' </summary>
    Private Function OverZdrojeUloh(e As PersistentObjectsEventArgs, Optional vlozene As Boolean = False) As List(Of Tuple(Of Appointment, tUloha))
        Dim result = New List(Of Tuple(Of Appointment, tUloha))

        Try
            For Each apt As Appointment In e.Objects
                result.Add(Tuple.Create(apt, DajExistujucuUlohuZAppointment(apt, vlozene)))
            Next
        Catch
            DataSourceReinicializacia()
            Throw
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Sets Kalendar on each task so it keeps matching FetchData's criteria, then copies reminder
    ''' state unless ZachovajSamostatnuPripomienku kept the task's own text.
    ''' </summary>
    Private Sub UpravUlohu(e As PersistentObjectsEventArgs, Optional vlozene As Boolean = False)
        Dim uloha As tUloha

        Dim ulohy = OverZdrojeUloh(e, vlozene)
        For Each queryResult As Tuple(Of Appointment, tUloha) In ulohy
            Dim apt = queryResult.Item1
            uloha = queryResult.Item2
            ' A task with ZakazanySave is reloaded from the database, discarding the mapped
            ' values, and a later refresh is requested.
            If uloha.ZakazanySave Then
                'reload, lebo sa môže, mätúcim spôsobom, kalkulovat v preview.
                uloha.Reload()
                RefreshNeeded = True
            End If
            uloha.Kalendar = True
            Dim malPripomienkuSchedulera = ZapamatajPripomienkuSchedulera(apt)

            If Not ZachovajSamostatnuPripomienku(apt, uloha, malPripomienkuSchedulera) Then
                If apt.HasReminder Then
                    uloha.JePripomienka = True
                    uloha.PripomienkaTrvanie = apt.Reminder.TimeBeforeStart
                Else
                    uloha.JePripomienka = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when it puts back the task's own Pripomienka text that the reminder mapping
    ''' would otherwise overwrite. It returns False, and lets the scheduler reminder win, when the
    ''' appointment has or had a scheduler reminder, or when the text is scheduler reminder XML
    ''' under an active reminder mapping.
    ''' </summary>
    Private Function ZachovajSamostatnuPripomienku(apt As Appointment, uloha As tUloha, malPripomienkuSchedulera As Boolean) As Boolean
        Dim stavPripomienkyPredMapovanim As StavPripomienkyPredMapovanim = Nothing
        PripomienkyPredMapovanim.TryGetValue(apt, stavPripomienkyPredMapovanim)
        PripomienkyPredMapovanim.Remove(apt) 'Nech sa to nezoseráva v pamäti a musí sa neustále filtrovať.

        ' A snapshot taken for a different task object is ignored, and the old value is used
        ' instead.
        If stavPripomienkyPredMapovanim IsNot Nothing AndAlso Not ReferenceEquals(stavPripomienkyPredMapovanim.Uloha, uloha) Then stavPripomienkyPredMapovanim = Nothing

        If apt.HasReminder OrElse malPripomienkuSchedulera Then Return False
        Dim pripomienka = If(stavPripomienkyPredMapovanim Is Nothing, CStr(uloha.GetOldValue("Pripomienka", Nothing)), stavPripomienkyPredMapovanim.Text)
        If BSchedulerStorageUloha1.Appointments.Mappings.ReminderInfo.IsNotEmpty AndAlso JePripomienkaSchedulera(pripomienka) Then Return False

        uloha.Pripomienka = pripomienka

        ' If Pripomienka was unmodified before the mapping, its modified flag is reset. A drag
        ' then does not mark the reminder text as changed.
        If stavPripomienkyPredMapovanim IsNot Nothing AndAlso Not stavPripomienkyPredMapovanim.BolaZmenena Then
            uloha.ClassInfo.GetMember("Pripomienka").ResetModified(uloha)
        End If
        Return True
    End Function

    ''' <summary>
    ''' After each load the reminder set is rebuilt from the loaded appointments and all snapshots
    ''' are dropped.
    ''' </summary>
    Private Sub OnAppointmentCollectionLoaded(sender As Object, e As EventArgs) Handles BSchedulerStorageUloha1.AppointmentCollectionLoaded
        PripomienkySchedulera.Clear()
        PripomienkyPredMapovanim.Clear()

        For Each apt As Appointment In BSchedulerStorageUloha1.Appointments.Items
            ZapamatajPripomienkuSchedulera(apt)
        Next
    End Sub

    ''' <summary>
    ''' Example: an appointment that had a reminder the user just removed returns True and leaves
    ''' the set, so callers know a scheduler reminder existed.
    ''' </summary>
    Private Function ZapamatajPripomienkuSchedulera(apt As Appointment) As Boolean
        Dim malPripomienkuSchedulera = PripomienkySchedulera.Remove(apt)
        If apt.HasReminder Then PripomienkySchedulera.Add(apt)
        Return malPripomienkuSchedulera
    End Function

    ''' <summary>
    ''' Text counts as scheduler reminder data only if it parses as XML whose root element is named
    ''' Reminders. Malformed text returns False.
    ''' </summary>
    Private Shared Function JePripomienkaSchedulera(pripomienka As String) As Boolean
        If pripomienka.IsEmpty Then Return False

        Try
            'XmlResolver=Nothing je nastavené, aby sa nevolal externý DTD odkaz z Atributu Pripomienky a nespomalovala sa tým aktivácia a deaktivácia aplikácie.
            Dim x As New XmlDocument With {.XmlResolver = Nothing}
            x.LoadXml(pripomienka)
            Return x.DocumentElement IsNot Nothing AndAlso x.DocumentElement.LocalName = "Reminders"
        Catch ex As XmlException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When activation comes with a mouse button held, the reload waits one double-click time plus
    ''' 100 ms, 600 ms if that time is 500. A click or double-click is then not cut short by
    ''' rebinding.
    ''' </summary>
    Public Sub ReloadCollectionsPoAktivacii()
        If UvolneneZdroje Then Exit Sub

        If Control.MouseButtons = System.Windows.Forms.MouseButtons.None Then
            ReloadCollections()
        Else
            If ReloadPoAktivaciiTimer Is Nothing Then
                ReloadPoAktivaciiTimer = New Timer
                ReloadPoAktivaciiTimer.Interval = SystemInformation.DoubleClickTime + 100
                AddHandler ReloadPoAktivaciiTimer.Tick, AddressOf ReloadPoAktivaciiTimer_Tick
            End If
            ReloadPoAktivaciiTimer.Stop()
            ReloadPoAktivaciiTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' The delay is restarted while a button is still pressed or the scheduler has mouse capture.
    ''' </summary>
    Private Sub ReloadPoAktivaciiTimer_Tick(sender As Object, e As EventArgs)
        ReloadPoAktivaciiTimer.Stop()
        If UvolneneZdroje Then Exit Sub

        If Control.MouseButtons <> System.Windows.Forms.MouseButtons.None OrElse (BSchedulerControl1 IsNot Nothing AndAlso BSchedulerControl1.Capture) Then
            ReloadPoAktivaciiTimer.Start()
        Else
            ReloadCollections()
        End If
    End Sub

    Private Sub ZrusOdlozenyReloadPoAktivacii()
        If ReloadPoAktivaciiTimer IsNot Nothing Then ReloadPoAktivaciiTimer.Stop()
    End Sub

    ''' <summary>
    ''' Skipped while another reload runs. A task-type change error triggers a rebuild and one
    ''' retry.
    ''' </summary>
    Public Sub ReloadCollections()
        If Not BeziReload Then
            BeziReload = True
            Dim obnovKolekcie As Action = Sub()
                                              XPCollectionSunUlohySchodzky.Reload()
                                              XPCollectionSunResource.Reload()
                                              XPCollectionPripady.Reload()
                                          End Sub
            Try
                Try
                    obnovKolekcie()
                Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
                    DataSourceReinicializacia()
                    obnovKolekcie()
                End Try
            Finally
                BeziReload = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses its own unit of work and storage, independent of the panel's collections. Each failed
    ''' precondition throws a localised message before Sync runs.
    ''' </summary>
    Sub SyncOutlook()
        Dim syncUOW = New Fw.Data.UnitOfWorkSun(oAplikaciaData)
        Dim incCalendarCollection = ObneDor.EcoSun.Data.tUloha.GetCalendarCollection(syncUOW)
        Dim incResourceCollection = ObneDor.EcoSun.Data.tUloha.GetResourcesCollection(syncUOW)

        Dim csc As New bSchedulerStorageUloha(oAplikaciaData)

        csc.Appointments.DataSource = incCalendarCollection
        csc.Resources.DataSource = incResourceCollection

        Dim zsync As New OutlookSynchronizacia(csc, oAplikaciaWin)

        If Not zsync.UzivatelMozeSynchronizovat() Then Throw New Exception(MLString.ml_string(2166, "Nie je možná synchronizácia kalendára: Prihlásený používateľ synchronizoval iný MS Outlook profil."))

        If String.IsNullOrEmpty(DirectCast(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).OutlookKalendar) Then Throw New Exception(MLString.ml_string(2167, "Nie je možná synchronizácia kalendára: Prihlásený používateľ nemá priradený kalendár v Outlooku."))
        csc.RefreshData()

        If Not zsync.Inicializacia(DirectCast(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).OutlookKalendar) Then Throw New Exception(MLString.ml_string(2168, "Nie je možná synchronizácia kalendára: Nie je možné inicializovať synchronizáciu."))
        zsync.Sync()
    End Sub

    Private Sub RefreshPanels()

        RefreshKalendar()

    End Sub

    Private Sub UPanelGridProjektyMoje_ZmenaGriduZEditFormu(PanelGrid As uPanelGrid, lEditObject As XPObjectObneDor)

        RefreshPanels()

    End Sub

    ''' <summary>
    ''' Each helper file name comes from replacing "UPanelKalendar1" in AkySubor. String.Replace is
    ''' case-sensitive despite Option Compare Text, so "X_UPanelKalendar1.xml" becomes
    ''' "X_VyberUzivatelov.xml". RestoreControls must use the same names.
    ''' </summary>
    Public Overrides Sub SaveControls(AkySubor As String, NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
        VyberUzivatelov.SaveControls(AkySubor.Replace("UPanelKalendar1", "VyberUzivatelov"))
        VyberStavuUlohy.SaveControls(AkySubor.Replace("UPanelKalendar1", "VyberStavuUlohy"))
        VyberUzivateliaViaceri.SaveControls(AkySubor.Replace("UPanelKalendar1", "VyberUzivateliaViaceri"))
        VyberPripadov.SaveControls(AkySubor.Replace("UPanelKalendar1", "VyberPripady"))
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
        VyberUzivatelov.RestoreControls(AkySubor.Replace("UPanelKalendar1", "VyberUzivatelov"))
        VyberStavuUlohy.RestoreControls(AkySubor.Replace("UPanelKalendar1", "VyberStavuUlohy"))
        VyberUzivateliaViaceri.RestoreControls(AkySubor.Replace("UPanelKalendar1", "VyberUzivateliaViaceri"))
        VyberPripadov.RestoreControls(AkySubor.Replace("UPanelKalendar1", "VyberPripady"))

    End Sub

    Private Sub frmKalendarSchodzky_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    End Sub

    ''' <summary>
    ''' FetchAppointments is attached here rather than in Inicializacia, and only at run time.
    ''' Inicializacia must therefore have created the storage before Load.
    ''' </summary>
    Private Sub frmKalendarSchodzky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            AddHandler BSchedulerStorageUloha1.FetchAppointments, AddressOf schedulerStorage1_FetchAppointments

            BSchedulerControl1.Start = Date.Today
            NastavSCheduleruVlastnuMouseHandlerService()
        End If
    End Sub

    Private Sub SchedulerStorage1_FilterAppointment(sender As Object, e As PersistentObjectCancelEventArgs) Handles BSchedulerStorageUloha1.FilterAppointment
        ' A selected label index of 0, or no editor, which makes ?. yield Nothing and the
        ' condition false, shows every appointment. A higher index hides appointments with another
        ' label.
        If AppointmentLabelEdit1?.SelectedIndex > 0 Then
            e.Cancel = Not CInt(DirectCast(e.Object, Appointment).LabelKey) = AppointmentLabelEdit1.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation before a move unless the user's settings turn the question off.
    ''' Refusing cancels the drop.
    ''' </summary>
    Private Sub BSchedulerControl1_AppointmentDrop(sender As Object, e As AppointmentDragEventArgs) Handles BSchedulerControl1.AppointmentDrop
        If Not ADE.Nastavenia.Uzivatel.KalendarBezOtazkyPriDrop Then
            If Not Info.Yn(My.Resources.Pro_uPanelKalendarEcoSun_NaozajChcetePresunutUdalost) Then e.Allow = False
        End If
    End Sub

    Private Sub BSchedulerStorageSchodzka1_ReminderAlert(sender As Object, e As ReminderEventArgs)
        ' Alerts for appointments whose resource is not the current user are ignored and marked
        ' handled.
        For Each notification As ReminderAlertNotification In e.AlertNotifications
            If Not notification.ActualAppointment.ResourceId.Equals(oAplikaciaData.AktualnyUzivatel.Oid) Then
                notification.Ignore = True
                notification.Handled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Snapshot for one appointment: the task, its Pripomienka text and whether that member was
    ''' already modified.
    ''' </summary>
    Private Class StavPripomienkyPredMapovanim
        Public Uloha As tUloha
        Public Text As String
        Public BolaZmenena As Boolean
    End Class

End Class
