' Synchronizes appointments in a DevExpress SchedulerStorage with events in a Google calendar, in
' both directions. Export walks the appointments of a date range and pairs each with a Google
' event through its "GoogleEntryId" custom field. Import walks the Google events of the range and
' pairs each with an appointment through the shared extended property "CRM_Oid". In both
' directions, the side with the later change timestamp overwrites the other, and records missing
' on one side are created or deleted. Both directions read the range's appointments through
' SetAppointmentsCollections, and both wrap storage changes in BeginUpdate/EndUpdate. Progress
' goes to the GoogleKalendar object's xInicializujPocitadlo, xSynchronizovane and xHotovo
' callbacks.
Imports System.Collections.Generic
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Internal.Implementations
Imports DevExpress.Data.Filtering
Imports DevExpress.Schedule
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports System.Linq

Friend Class GoogleCalendarImporterExporter

    ''' <summary>
    ''' Key of the shared extended property on a Google event that holds the linked task's Oid;
    ''' Export compares it with the appointment Id, and Import looks the appointment up by it.
    ''' </summary>
    Private Const constCrmID As String = "CRM_Oid"
    ''' <summary>
    ''' Appointments of the cached interval; Import also adds the appointments it creates here, so
    ''' later lookups in the same run see them.
    ''' </summary>
    Private AppointmentsCollections As AppointmentBaseCollection
    ''' <summary>
    ''' Interval that AppointmentsCollections was loaded for; each SetAppointmentsCollections call
    ''' compares against it to decide whether to reload.
    ''' </summary>
    Private lApoinTimeInterval As TimeInterval

    Private PocetDniMimo As Integer = 1

    Private GoogleKalendar As GoogleKalendar

    Private Storage As SchedulerStorage

    ''' <summary>
    ''' Both objects serve every later call; GoogleKalendar supplies the calendar service, target
    ''' calendar id, unit of work, current user and progress callbacks.
    ''' </summary>
    Public Sub New(ByVal pStorage As SchedulerStorage, ByVal pGoogleKalendar As GoogleKalendar)
        Storage = pStorage
        GoogleKalendar = pGoogleKalendar
    End Sub

    Private Sub SetAppointmentsCollections(ByVal start As Date, ByVal [end] As Date)
        Dim NovyApoinTimeInterval As New TimeInterval(start, [end])
        ' Reloads when nothing is cached yet or when start or end differ from the cached interval;
        ' calling again with the same range reuses the list and keeps appointments added to it.
        If lApoinTimeInterval Is Nothing Or AppointmentsCollections Is Nothing Or (lApoinTimeInterval Is Nothing OrElse Not (NovyApoinTimeInterval.Start = lApoinTimeInterval.Start And NovyApoinTimeInterval.End = lApoinTimeInterval.End)) Then
            lApoinTimeInterval = NovyApoinTimeInterval
            AppointmentsCollections = Storage.GetAppointments(lApoinTimeInterval, False)
        End If
    End Sub

    ' vymaze udalost v google kalendari
    Private Sub ZmazEventVGoogle(Udalost As [Event])
        ' Execute sends the request synchronously against the calendar id held by GoogleKalendar.
        GoogleKalendar.Service.Events.Delete(GoogleKalendar.Kalendar.Id, Udalost.Id).Execute()
    End Sub

    Private Sub ZmazAppointmentCRM(pAppointment As Appointment)
        pAppointment.Delete()
    End Sub

    ''' <summary>
    ''' Writes appointment data into the event; Reminders is always replaced with UseDefault False,
    ''' so the event never falls back to the calendar's default reminders and carries at most one
    ''' popup.
    ''' </summary>
    Private Sub NaplnUdalostApoitment(pAppointmentSource As Appointment, ByVal pUdalostTarget As [Event])
        pUdalostTarget.Summary = pAppointmentSource.Subject
        pUdalostTarget.Description = pAppointmentSource.Description
        pUdalostTarget.Location = pAppointmentSource.Location
        pUdalostTarget.Status = "confirmed"
        pUdalostTarget.Reminders = New [Event].RemindersData()
        pUdalostTarget.Reminders.Overrides = New List(Of EventReminder)()
        pUdalostTarget.Reminders.UseDefault = False

        If pAppointmentSource.HasReminder Then
            Dim EventReminder As New EventReminder()
            EventReminder.Method = "popup"
            ' Only the first reminder is carried over; CInt rounds, so a lead time of 90 seconds
            ' (1.5 minutes) becomes a 2-minute popup.
            EventReminder.Minutes = CInt(pAppointmentSource.Reminders(0).TimeBeforeStart.TotalMinutes)
            pUdalostTarget.Reminders.Overrides.Add(EventReminder)
        End If

        ' ak import len na tvrdo vsetky appointmenty
        Dim lUloha As tUloha = pAppointmentSource.GetSourceObject(Storage)
        Dim ext As [Event].ExtendedPropertiesData
        If lUloha IsNot Nothing Then
            ext = New [Event].ExtendedPropertiesData()
            ext.Shared = New Dictionary(Of String, String)()
            ' The task Oid stored here is what Export compares with the appointment Id and what
            ' Import passes to NajdiAppointment and GetUloha.
            ext.Shared.Add(constCrmID, lUloha.Oid.ToString)
            pUdalostTarget.ExtendedProperties = ext
        End If
        pUdalostTarget.Start = GoogleKalendarHelper.MakeEventDate(pAppointmentSource.Start)
        ' Start and End both get the storage's time zone converted by the helper, so Google
        ' interprets the times in the scheduler's zone.
        pUdalostTarget.Start.TimeZone = GoogleKalendarHelper.GetVTimeZone(Storage.TimeZoneId)
        pUdalostTarget.End = GoogleKalendarHelper.MakeEventDate(pAppointmentSource.End)
        pUdalostTarget.End.TimeZone = GoogleKalendarHelper.GetVTimeZone(Storage.TimeZoneId)
    End Sub

    ''' <summary>
    ''' Copies event data into the appointment and stores the event id in "GoogleEntryId", which
    ''' links the two for later Export runs.
    ''' </summary>
    Private Sub NaplnAppointmentUdalost(ByVal pAppointmentTarget As Appointment, pUdalostSource As [Event])
        pAppointmentTarget.Location = pUdalostSource.Location
        pAppointmentTarget.CustomFields("GoogleEntryId") = pUdalostSource.Id
        pAppointmentTarget.Subject = pUdalostSource.Summary
        pAppointmentTarget.Description = pUdalostSource.Description
        ' Google gives all-day events only a date, leaving DateTime empty, which is what marks the
        ' appointment AllDay.
        pAppointmentTarget.AllDay = Not pUdalostSource.Start.DateTime.HasValue
        pAppointmentTarget.Start = GoogleKalendarHelper.ConvertDateTime(pUdalostSource.Start)
        pAppointmentTarget.End = GoogleKalendarHelper.ConvertDateTime(pUdalostSource.End)
        ' Every appointment filled from Google is assigned to the current application user as its
        ' resource.
        pAppointmentTarget.ResourceId = GoogleKalendar.AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid

        pAppointmentTarget.HasReminder = False
        If pUdalostSource.Reminders IsNot Nothing Then
            ' Calendar-default reminders are not read from Google; a fixed 30-minute lead time is
            ' set instead.
            If pUdalostSource.Reminders.UseDefault.GetValueOrDefault Then
                pAppointmentTarget.HasReminder = True
                CType(pAppointmentTarget.Reminder, Reminder).TimeBeforeStart = New TimeSpan(0, 30, 0)
            Else
                If pUdalostSource.Reminders.Overrides IsNot Nothing Then
                    pAppointmentTarget.HasReminder = True
                    ' Only the first override is used, so an event with popups at 10 and 60
                    ' minutes gets a 10-minute reminder if 10 is listed first.
                    CType(pAppointmentTarget.Reminder, Reminder).TimeBeforeStart = New TimeSpan(0, pUdalostSource.Reminders.Overrides(0).Minutes.Value, 0)
                End If
            End If
        End If
    End Sub

    Private Sub UpdatujAppointment(pAppointment As Appointment, pUdalost As [Event])
        NaplnAppointmentUdalost(pAppointment, pUdalost)
    End Sub

    ''' <summary>
    ''' Google assigns the event id on insert; storing it back lets the next Export fetch the event
    ''' with Events.Get instead of inserting a duplicate.
    ''' </summary>
    Private Sub NovaUdalost(pAppointment As Appointment)
        Dim Udalost As New [Event]()
        NaplnUdalostApoitment(pAppointment, Udalost)
        Dim InsertedEvent As [Event] = GoogleKalendar.Service.Events.Insert(Udalost, GoogleKalendar.Kalendar.Id).Execute()
        ' ulozim ID udalosti v appointmente
        pAppointment.CustomFields("GoogleEntryId") = VratUdalostID(InsertedEvent)
    End Sub

    Private Sub UpdatujUdalost(pAppointment As Appointment, pUdalost As [Event])
        NaplnUdalostApoitment(pAppointment, pUdalost)
        ' Update replaces the whole event on Google; the id from the response is written back to
        ' the appointment.
        Dim updatedEvent As [Event] = GoogleKalendar.Service.Events.Update(pUdalost, GoogleKalendar.Kalendar.Id, pUdalost.Id).Execute()
        ' ulozim ID udalosti v appointmente
        pAppointment.CustomFields("GoogleEntryId") = VratUdalostID(updatedEvent)
    End Sub

    Public Function VratUdalostID(pUdalost As [Event]) As String
        Return pUdalost.Id
    End Function

    ''' <summary>
    ''' Linear search of the cached collection comparing the appointment Id as text; returns Nothing
    ''' when absent, and depends on SetAppointmentsCollections having run.
    ''' </summary>
    Private Function NajdiAppointment(pOid As String) As Appointment
        For Each lApointment As Appointment In AppointmentsCollections
            If CType(lApointment, AppointmentInstance).Id.ToString.Equals(pOid) Then
                Return lApointment
            End If
        Next
        Return Nothing
    End Function

    Private Function GetUloha(Oid As String) As tUloha
        Dim lGuid As Guid
        ' Values that are not GUIDs yield Nothing instead of throwing.
        If Not Guid.TryParse(Oid, lGuid) Then
            Return Nothing
        End If
        Return CType(GoogleKalendar.UnitOfWorkGoogle.FindObject(GetType(tUloha), CriteriaOperator.Parse("Oid = ?", lGuid)), tUloha)
    End Function

    ''' <summary>
    ''' Ako only suppresses the final xHotovoExport call; with LenExport True, data only flows to
    ''' Google: stale appointments are not deleted and newer Google changes are not pulled in.
    ''' </summary>
    Public Sub Export(ByVal start As Date, ByVal [end] As Date, ByVal Ako As Boolean, ByVal LenExport As Boolean)
        Dim ExportovanychKDatumu% = 0
        Dim lUdalost As [Event] = Nothing
        Dim lGoogleID As String = String.Empty
        Dim lCRMID As String = String.Empty
        Dim lApointmentID As String = String.Empty

        ' nastavenie rozsahu datumov ktore budem exportovat
        SetAppointmentsCollections(start, [end])
        GoogleKalendar.xInicializujPocitadlo(AppointmentsCollections.Count, String.Format(My.Resources.Pro_GoogleCalendarImporterExporter_PrebiehaExport0UdalostiZCRMKalendara, AppointmentsCollections.Count.ToString))

        Storage.BeginUpdate()

        ' Idem v cykle, kedze mozem mat viac udalosti v iteraci. Napriklad ak sa mi niektore udalosti
        ' presunuli a niektore su v novom terminie v novej iteracii tak import musi byt uz dvojfazovy
        Dim lUloha As tUloha
        Dim lGoogleZmeneno As DateTime
        Dim lCRMZmeneno As DateTime

        ' Each appointment falls into one of three cases: no Google id, so it is inserted; id with
        ' an existing event, so the newer side wins; id with no event, so it is deleted.
        For Each lAppointment As Appointment In AppointmentsCollections
            ' pocet importovanych
            ExportovanychKDatumu += 1
            GoogleKalendar.xSynchronizovane(lAppointment)

            lApointmentID = CType(lAppointment, AppointmentInstance).Id.ToString

            ' skusim ziskat id pre google zaznam
            Try
                ' Any exception while reading the custom field is treated as having no Google id,
                ' which sends the appointment to NovaUdalost.
                If lAppointment IsNot Nothing AndAlso lAppointment.CustomFields("GoogleEntryId") IsNot Nothing Then
                    lGoogleID = lAppointment.CustomFields("GoogleEntryId").ToString
                Else
                    lGoogleID = String.Empty
                End If
            Catch ex As Exception
                lGoogleID = String.Empty
            End Try

            ' pokusim sa ziskat udalost s id google zaznamu v google kalendari ak existuje
            If Not String.IsNullOrEmpty(lGoogleID) Then
                Try
                    ' Any failure of the Get request, such as an id no longer in the calendar,
                    ' leaves lUdalost Nothing and leads to the deletion branch.
                    lUdalost = GoogleKalendar.Service.Events.Get(GoogleKalendar.Kalendar.Id, lGoogleID).Execute
                Catch ex As Exception
                    lUdalost = Nothing
                End Try
                If lUdalost IsNot Nothing Then
                    ' ak neviem zistit crm id v udalosti google tak export len na tvrdo vsetkych
                    lCRMID = GetSetExtendedProperty(lUdalost, constCrmID)
                    ' Changes happen only when both ids are present and equal; otherwise the pair
                    ' is left as it is.
                    If Not String.IsNullOrEmpty(lCRMID) And Not String.IsNullOrEmpty(lApointmentID) Then
                        If lApointmentID.Equals(lCRMID) Then
                            lUloha = GetUloha(lApointmentID)
                            If lUloha IsNot Nothing Then
                                lCRMZmeneno = lUloha.LogDatumZmeny
                                lGoogleZmeneno = lUdalost.Updated.Value

                                ' Ties go to Google: if the task changed at 10:05 and the event at
                                ' 10:00, the event is updated; if the event changed at 10:10, the
                                ' appointment is overwritten instead, unless LenExport is True.
                                If lCRMZmeneno >= lGoogleZmeneno Then
                                    UpdatujUdalost(lAppointment, lUdalost)
                                End If

                                ' kedze je to obojsmerny tak treba ulohu aktualizovat
                                If lGoogleZmeneno > lCRMZmeneno Then
                                    ' iba na tvrdo tak treba vymazat
                                    If Not LenExport Then NaplnAppointmentUdalost(lAppointment, lUdalost)
                                End If
                            End If
                        End If
                    End If
                Else
                    ' A stored Google id whose event cannot be fetched means the event was
                    ' removed, so the appointment is deleted too.
                    If Not LenExport Then
                        '  ak sa nenasla udalost v google ale v kontakte google id je tak ho zmazem
                        ZmazAppointmentCRM(lAppointment)
                    End If
                End If
            Else
                NovaUdalost(lAppointment)
            End If
        Next

        ' Closes the BeginUpdate above so the scheduler applies all changes from the loop at once.
        Storage.EndUpdate()

        If Not Ako Then GoogleKalendar.xHotovoExport(ExportovanychKDatumu)
    End Sub

    ''' <summary>
    ''' Same flags as Export: Ako suppresses xHotovoImport, and LenImport True stops changes from
    ''' being written back to Google or deleted there.
    ''' </summary>
    Public Sub Import(ByVal start As Date, ByVal [end] As Date, ByVal Ako As Boolean, ByVal LenImport As Boolean)

        ' zistim udalosti v danom rozsahu datumu
        Dim udalosti As List(Of [Event]) = GetCalendarEvents(start, [end])

        Dim lPocitadloUdalosti% = 0

        ' ulohy sa aktualizuju raz za akus estime lebo nemoze sa stat iba ze by som nejake pridal
        Storage.BeginUpdate()
        If udalosti.Count > 0 Then
            GoogleKalendar.xInicializujPocitadlo(udalosti.Count, String.Format(My.Resources.Pro_GoogleCalendarImporterExporter_PrebiehaImport0UdalostiZGoogleKalendara, udalosti.Count.ToString))

            ' nastavenie rozsahu datumov ktore budem importovat
            SetAppointmentsCollections(start, [end])

            For Each udalost As [Event] In udalosti

                GoogleKalendar.PocetImport += 1

                Dim lCRMID As String = GetSetExtendedProperty(udalost, constCrmID)

                Dim lAppointment As Appointment = Nothing

                ' An event without CRM_Oid gets a new appointment with a fresh GUID in its "Oid"
                ' custom field. The event is then written back with that GUID as CRM_Oid, so later
                ' runs treat the two as linked.
                If String.IsNullOrEmpty(lCRMID) Then
                    Dim lNoveGuid As Guid = Guid.NewGuid
                    lAppointment = Storage.CreateAppointment(AppointmentType.Normal)
                    lAppointment.CustomFields("Oid") = lNoveGuid
                    AppointmentsCollections.Add(lAppointment)
                    ' Adding to the cached list as well as to storage lets NajdiAppointment find
                    ' the new appointment later in the same run.
                    Storage.Appointments.Add(lAppointment)

                    NaplnAppointmentUdalost(lAppointment, udalost)
                    Dim ext As New [Event].ExtendedPropertiesData()
                    ext.Shared = New Dictionary(Of String, String)()
                    ext.Shared.Add(constCrmID, lNoveGuid.ToString)
                    ' This replaces any extended properties already on the event.
                    udalost.ExtendedProperties = ext
                    GoogleKalendar.Service.Events.Update(udalost, GoogleKalendar.Kalendar.Id, udalost.Id).Execute()
                Else
                    lAppointment = NajdiAppointment(lCRMID)
                    If lAppointment IsNot Nothing Then
                        Dim lUloha As tUloha = GetUloha(lCRMID)
                        Dim lCRMZmenene As DateTime = lUloha.LogDatumZmeny
                        Dim lGoogleZmenene As DateTime = udalost.Updated.Value

                        ' Ties go to the appointment here, the opposite of Export; an event
                        ' updated at 10:00 and a task changed at 10:00 make the appointment take
                        ' Google's data.
                        If lGoogleZmenene >= lCRMZmenene Then
                            NaplnAppointmentUdalost(lAppointment, udalost)
                        End If

                        'kedze obojsmerny tak zmenene
                        If lCRMZmenene > lGoogleZmenene Then
                            ' vsetko na tvrdo
                            If Not LenImport Then
                                UpdatujUdalost(lAppointment, udalost)
                            End If
                        End If
                    Else
                        ' The event names a CRM id that matches no appointment in the range, so
                        ' the Google event is deleted.
                        If Not LenImport Then
                            ' iba na tvrdo zmazanie
                            ' vymazat google zaznam, ked sa nenasiel appointment podla id v crm
                            ZmazEventVGoogle(udalost)
                        End If
                    End If
                End If
                ' Reports progress once per event, including deleted ones.
                GoogleKalendar.xSynchronizovane(lAppointment)
                lPocitadloUdalosti += 1
            Next
        End If

        Storage.EndUpdate()

        If Not Ako Then GoogleKalendar.xHotovoImport(lPocitadloUdalosti)
    End Sub

    ''' <summary>
    ''' Reads when pHodnota is Nothing, otherwise writes into the Shared dictionary, which must
    ''' already exist. A missing ExtendedProperties or Shared gives an empty string, and a missing
    ''' key gives Nothing, because TryGetValue resets its output; callers test both with
    ''' IsNullOrEmpty.
    ''' </summary>
    Public Function GetSetExtendedProperty(pUdalost As [Event], pPropertyName As String, Optional pHodnota As String = Nothing) As String
        Dim lVystup As String = String.Empty
        If pHodnota IsNot Nothing Then
            pUdalost.ExtendedProperties.Shared(pPropertyName) = pHodnota
        Else
            If pUdalost.ExtendedProperties IsNot Nothing AndAlso pUdalost.ExtendedProperties.Shared IsNot Nothing Then
                pUdalost.ExtendedProperties.Shared.TryGetValue(pPropertyName, lVystup)
            End If
        End If
        Return lVystup
    End Function

    Private Function GetCalendarEvents(ByVal pOd As Date, ByVal pDo As Date) As List(Of [Event])
        Dim udalosti = New List(Of [Event])()
        Dim lUdalostiAll As List(Of [Event]) = GetCalendarEvents_Vsetky(GoogleKalendar.Service, GoogleKalendar.Kalendar.Id)

        For Each lUdalost As [Event] In lUdalostiAll
            ' Keeps every event that overlaps the range: for a range of days 1–7, an event from
            ' day 0 to day 2 is kept, while one ending on day 0 or starting on day 8 is dropped.
            If GoogleKalendarHelper.ConvertDateTime(lUdalost.End) < pOd Then
                ' ak ukoncenie udalosti je pred datumom pOd tak ju neberiem do uvahy
            ElseIf GoogleKalendarHelper.ConvertDateTime(lUdalost.Start) > pDo Then
                ' ak zacatok udalosti je po rozsahu datumu tak ju neberiem tiez
            Else
                udalosti.Add(lUdalost)
            End If
        Next
        Return udalosti
    End Function

    ''' <summary>
    ''' Fetches the whole calendar in pages of 250, following NextPageToken until the service
    ''' returns no token.
    ''' </summary>
    Private Function GetCalendarEvents_Vsetky(pService As CalendarService, pCalendarId As String) As List(Of [Event])
        Dim udalosti = New List(Of [Event])()
        Dim request As EventsResource.ListRequest = pService.Events.List(pCalendarId)
        request.MaxResults = 250
        Dim Result As Events
        Do
            Result = request.Execute()
            udalosti.AddRange(Result.Items)
            request.PageToken = Result.NextPageToken
        Loop While Not String.IsNullOrEmpty(request.PageToken)
        Return udalosti
    End Function

End Class
