' Runs a scheduler page whose appointments and resources are bound to XPO data sources that share
' one unit of work, created again on every request. That unit of work is committed after each
' insert, delete or change the scheduler reports. On the first request, Page_Load restores the
' view start and view type from a per-user XML file, and UlozKalendar_Callback writes those two
' values back to the same file. XPORowInsertionProvider collects the keys of newly inserted rows
' so the new scheduler appointments get their database Oid. Appointment colours, display text and
' the Today caption are customized, and the built-in edit form and in-place editor are suppressed.
Imports DevExpress.Utils.Localization
Imports DevExpress.Utils.Localization.Internal
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.Web.ASPxScheduler
Imports DevExpress.Web.ASPxScheduler.Localization
Imports System.Drawing
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System
Imports System.Web
Imports System.Xml.Serialization
Imports System.Xml
Imports System.IO

Namespace EcoSun.Web
Public Class Kalendar
    Inherits bAspPageGrid
#Region "Deklaracia premenych"
    ''' <summary>
    ''' Filled in Page_PreInit from the session. It is passed to every unit of work the page creates
    ''' and read for the colour setting.
    ''' </summary>
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Replaced on every request by PrepareDataSources. Both data sources, the row insertion
    ''' provider and the colour lookup use this same instance, so one CommitChanges covers all of
    ''' them.
    ''' </summary>
    Private unitOfWork As UnitOfWorkSun
    Public Shared RandomInstance As New Random()
#End Region
#Region "Konstanty"
#End Region


#Region "Page Události"
    ''' <summary>
    ''' Installs MyLocalizer through the static XtraLocalizer members for scheduler string ids, so
    ''' only the Today caption differs from the default texts.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        ' Specify a custom localizer to localize texts in Scheduler's UI.
        Dim oLocalizer As New MyLocalizer()

        Dim provider As ActiveLocalizerProvider(Of ASPxSchedulerStringId) = New DefaultActiveLocalizerProvider(Of ASPxSchedulerStringId)(oLocalizer)
        XtraLocalizer(Of ASPxSchedulerStringId).SetActiveLocalizerProvider(provider)
        XtraLocalizer(Of ASPxSchedulerStringId).Active = oLocalizer
    End Sub
    ''' <summary>
    ''' PreInit runs before Init and Load, so oAplikaciaData is set before PrepareDataSources and
    ''' the event handlers need it.
    ''' </summary>
    Private Sub Page_PreInit(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PreInit
        oAplikaciaData = SessionEcoSun.Aktualna.AplikaciaData
    End Sub
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The saved state is applied only on the first request; postbacks keep the scheduler's own
        ' state. Index 0 holds Start as text and index 1 the view type as an Integer, in the order
        ' UlozKalendar_Callback writes them. If no file exists, the view starts at Now.
        If Not Page.IsPostBack Then
            Dim nastav = Me.NacitajNastavenieKalendara()
            If IsNothing(nastav) Then
                ASPxScheduler1.Start = Now
            Else
                ASPxScheduler1.Start = nastav(0)
                ASPxScheduler1.ActiveViewType = nastav(1)
            End If

        End If

        ' Runs on every request because the unit of work is not kept between requests. The order
        ' matters: the data sources need their session before the provider captures unitOfWork,
        ' and DataBind in AttachDataSources must come after the mappings are set.
        PrepareDataSources()
        SetupMappings()
        ProvideRowInsertion()
        AttachDataSources()
        AddHandler ASPxScheduler1.AppointmentViewInfoCustomizing, AddressOf ASPxScheduler1_AppointmentViewInfoCustomizing


    End Sub
#End Region
#Region "CallBack"
    ''' <summary>
    ''' Saves the current view start and view type. The per-user directory is created on demand, and
    ''' FileMode.Create overwrites any earlier file.
    ''' </summary>
    Protected Sub UlozKalendar_Callback(source As Object, e As DevExpress.Web.ASPxCallback.CallbackEventArgs)
        Dim oSubor As New FileInfo(VratKalendarNastavenieSubor())
        If Not My.Computer.FileSystem.DirectoryExists(oSubor.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(oSubor.DirectoryName)
        End If
        Dim nastav As New List(Of Object)
        nastav.Add(ASPxScheduler1.Start.ToString)
        nastav.Add(CInt(ASPxScheduler1.ActiveViewType))

        ' Serializing a List(Of Object) writes each item with its runtime type, so the values read
        ' back as a String and an Integer.
        Dim serializer As New XmlSerializer(GetType(List(Of Object)))
        Dim out As New FileStream(oSubor.FullName, FileMode.Create)
        Dim writer1 As New XmlTextWriter(out, Nothing)
        serializer.Serialize(writer1, nastav)
        writer1.Close()
        out.Close()
        out.Dispose()
        out = Nothing

    End Sub
#End Region
#Region "Subory"
    ''' <summary>
    ''' Returns Nothing when no file has been saved yet. Otherwise it returns the two-item list
    ''' written by UlozKalendar_Callback.
    ''' </summary>
    Private Function NacitajNastavenieKalendara() As List(Of Object)
        Dim oSubor As New FileInfo(VratKalendarNastavenieSubor())
        If Not My.Computer.FileSystem.FileExists(oSubor.FullName) Then
            Return Nothing
        Else
            Dim serializer As New XmlSerializer(GetType(List(Of Object)))
            Dim parse As New FileStream(oSubor.FullName, FileMode.Open, IO.FileAccess.Read)
            Dim reader1 As New XmlTextReader(parse)
            ' With no resolver, external resources referenced by the XML are not fetched while
            ' reading.
            reader1.XmlResolver = Nothing
            Dim nastav As List(Of Object) = serializer.Deserialize(reader1)
            reader1.Close()
            parse.Close()
            parse.Dispose()
            parse = Nothing
            Return nastav
        End If


    End Function
    ''' <summary>
    ''' Builds a per-user, per-page path. Example: ~/Web/Kalendar.aspx trims to /Web/Kalendar.aspx,
    ''' becomes ~Web~Kalendar.aspx, then Web~Kalendar.aspx, giving App_Data/{user
    ''' Oid}/Web~Kalendar.aspx_{ID}Nastavenie.xml.
    ''' </summary>
    Private Function VratKalendarNastavenieSubor() As String
        Dim url As String = Page.Request.AppRelativeCurrentExecutionFilePath.Trim("~"c).Replace("/", "~").Trim("~"c)
        Return HttpContext.Current.Server.MapPath(String.Format("~/App_Data/{0}/{1}_{2}{3}.xml", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid, url, Me.ID, "Nastavenie"))
    End Function

#End Region
#Region "Kalendar"
    ''' <summary>
    ''' For each inserted row, the data source Inserted event commits and records the Oid, and
    ''' AppointmentRowInserted hands that Oid to the scheduler. When the batch ends,
    ''' AppointmentsInserted assigns the recorded keys to the new appointments.
    ''' </summary>
    Public Class XPORowInsertionProvider
        ''' <summary>
        ''' Keys in insertion order, kept only until the batch's AppointmentsInserted clears them.
        ''' </summary>
        Private insertedAppointmentsId As List(Of Guid)
        Private control As ASPxScheduler
        Private unitOfWork As UnitOfWork

        Public Sub New()
            Me.insertedAppointmentsId = New List(Of Guid)()
        End Sub
        Public Sub ProvideRowInsertion(ByVal control As ASPxScheduler, ByVal dataSource As XpoDataSource, ByVal unitOfWork As UnitOfWork)
            Me.unitOfWork = unitOfWork
            Me.control = control
            AddHandler control.AppointmentRowInserted, AddressOf ASPxScheduler1_AppointmentRowInserted
            AddHandler dataSource.Inserted, AddressOf dataSource_OnInserted
            AddHandler control.AppointmentsInserted, AddressOf ControlOnAppointmentsInserted
        End Sub
        ''' <summary>
        ''' Commits the unit of work, then records the inserted object's Oid. e.Value is cast to
        ''' XPObjectObneDor, so inserted objects must be of that type.
        ''' </summary>
        Private Sub dataSource_OnInserted(ByVal sender As Object, ByVal e As XpoDataSourceInsertedEventArgs)
            unitOfWork.CommitChanges()
            insertedAppointmentsId.Add(CType(e.Value, XPObjectObneDor).Oid)

        End Sub
        Protected Sub ASPxScheduler1_AppointmentRowInserted(ByVal sender As Object, ByVal e As ASPxSchedulerDataInsertedEventArgs)
            ' The last recorded key belongs to the row that was just inserted.
            e.KeyFieldValue = insertedAppointmentsId(insertedAppointmentsId.Count - 1)
        End Sub

        Private Sub ControlOnAppointmentsInserted(sender As Object, e As PersistentObjectsEventArgs)
            Dim count As Integer = e.Objects.Count
            ' Each appointment in the batch must have one recorded key. Debug.Assert checks this
            ' only in debug builds.
            Debug.Assert(count = insertedAppointmentsId.Count)
            SetAppointmentsId(sender, e)
        End Sub
        Private Sub SetAppointmentsId(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
            Dim appointments As AppointmentBaseCollection = CType(e.Objects, AppointmentBaseCollection)
            Dim storage As ASPxSchedulerStorage = CType(sender, ASPxSchedulerStorage)
            Dim count As Integer = appointments.Count
            Debug.Assert(count = insertedAppointmentsId.Count)
            ' Keys are paired by position. Example: with two new appointments and keys [A, B], the
            ' first gets A and the second gets B. Clearing afterwards makes the next batch start
            ' again at index 0.
            For i As Integer = 0 To count - 1
                Dim apt As Appointment = appointments(i)
                storage.SetAppointmentId(apt, insertedAppointmentsId(i))
            Next i
            insertedAppointmentsId.Clear()
        End Sub
    End Class
    ''' <summary>
    ''' A new provider is made per request, so its handlers attach to this request's control, data
    ''' source and unit of work.
    ''' </summary>
    Private Sub ProvideRowInsertion()
        Dim provider As New XPORowInsertionProvider()
        provider.ProvideRowInsertion(ASPxScheduler1, appointmentDataSource, unitOfWork)
    End Sub
    ''' <summary>
    ''' Colours appointments by their responsible user only when the global
    ''' KalendarFarbaPodlaUzivatela setting is on. A colour whose ARGB value is 0, which an empty
    ''' Color gives, keeps the default background.
    ''' </summary>
    Private Sub ASPxScheduler1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs)
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.[Global].KalendarFarbaPodlaUzivatela Then
            Dim oUzivatel = Me.unitOfWork.GetObjectByKey(Of tUzivatel)(e.ViewInfo.Appointment.ResourceId)
            If Not IsNothing(oUzivatel) Then
                Dim farba As Color = oUzivatel.Farba
                If farba.ToArgb <> 0 Then
                    e.ViewInfo.AppointmentStyle.BackColor = oUzivatel.Farba
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Both data sources share the new unit of work, so objects loaded by either are committed
    ''' together.
    ''' </summary>
    Private Sub PrepareDataSources()
        unitOfWork = New UnitOfWorkEcoSun(oAplikaciaData)
        Me.appointmentDataSource.Session = unitOfWork
        Me.resourceDataSource.Session = unitOfWork
    End Sub

    Private Sub AttachDataSources()
        ASPxScheduler1.AppointmentDataSource = Me.appointmentDataSource
        ASPxScheduler1.ResourceDataSource = Me.resourceDataSource
        ASPxScheduler1.Storage.EnableReminders = False
        ASPxScheduler1.DataBind()
    End Sub
    Private Sub SetupMappings()
        ' BeginUpdate and EndUpdate batch all mapping changes. Finally ensures EndUpdate runs even
        ' if a mapping step throws.
        ASPxScheduler1.Storage.BeginUpdate()
        Try
            ' Setup the mappings.
            Dim AptMappings As ASPxAppointmentMappingInfo = ASPxScheduler1.Storage.Appointments.Mappings
            SetAppointmentMappings(AptMappings)
            Dim AptCustomFieldMappings As ASPxAppointmentCustomFieldMappingCollection = ASPxScheduler1.Storage.Appointments.CustomFieldMappings
            SetCustomMappings(AptCustomFieldMappings)
            Dim resourceMappings As ASPxResourceMappingInfo = ASPxScheduler1.Storage.Resources.Mappings
            SetResourceMappings(resourceMappings)
        Finally
            ASPxScheduler1.Storage.EndUpdate()
        End Try
    End Sub
#End Region
#Region "Udalosti odosielane z kalendara"

    Private Sub CommitChanges()
        unitOfWork.CommitChanges()
    End Sub

    ''' <summary>
    ''' Marks every inserted appointment with the Kalendar custom field, mapped in
    ''' SetCustomMappings, before committing.
    ''' </summary>
    Protected Sub ASPxScheduler1_OnAppointmentsInserted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles ASPxScheduler1.AppointmentsInserted
        For Each Ap As Appointment In e.Objects
            Ap.CustomFields("Kalendar") = True
        Next Ap
        CommitChanges()
    End Sub
    Protected Sub ASPxScheduler1_AppointmentsDeleted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles ASPxScheduler1.AppointmentsDeleted
        CommitChanges()
    End Sub
    Protected Sub ASPxScheduler1_AppointmentsChanged(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs) Handles ASPxScheduler1.AppointmentsChanged
        CommitChanges()
    End Sub

    ''' <summary>
    ''' Each custom field has the same name as its data member, so these values round-trip between
    ''' the scheduler and the persistent objects.
    ''' </summary>
    Private Shared Sub SetCustomMappings(ByVal AptCustomFieldMappings As ASPxAppointmentCustomFieldMappingCollection)
        Dim OutlookEntryId As AppointmentCustomFieldMapping = New AppointmentCustomFieldMapping("OutlookEntryId", "OutlookEntryId")
        AptCustomFieldMappings.Add(OutlookEntryId)

        Dim LogVytvorilLogin As AppointmentCustomFieldMapping = New AppointmentCustomFieldMapping("LogVytvorilLogin", "LogVytvorilLogin")
        AptCustomFieldMappings.Add(LogVytvorilLogin)

        Dim LogDatumZmeny As AppointmentCustomFieldMapping = New AppointmentCustomFieldMapping("LogDatumZmeny", "LogDatumZmeny")
        AptCustomFieldMappings.Add(LogDatumZmeny)

        Dim Kalendar As AppointmentCustomFieldMapping = New AppointmentCustomFieldMapping("Kalendar", "Kalendar")
        AptCustomFieldMappings.Add(Kalendar)
    End Sub

    Private Shared Sub SetAppointmentMappings(ByVal AptMappings As ASPxAppointmentMappingInfo)
        AptMappings.AppointmentId = "Oid"
        AptMappings.AllDay = "CelyDen"
        AptMappings.Description = "PopisUlohy"
        AptMappings.Start = "Termin"
        AptMappings.End = "TerminDo"
        AptMappings.Label = "Label" ' for custom labels
        AptMappings.Location = "Miesto"
        AptMappings.RecurrenceInfo = "Opakovanie"
        AptMappings.ReminderInfo = "Pripomienka"
        ' The !Key suffix binds ResourceId to the key of the referenced Zodpovedny object. This
        ' matches the resource Id mapping to Oid, linking each appointment to a resource.
        AptMappings.ResourceId = "Zodpovedny!Key"
        AptMappings.Status = "StavSchodzky"
        AptMappings.Subject = "Zadanie"
        AptMappings.Type = "TypSchodzky"
    End Sub

    ' Define resources mappings.
    Private Shared Sub SetResourceMappings(ByVal ResourceMappings As ASPxResourceMappingInfo)
        ' Resources are identified by Oid and shown with their LoginMeno.
        ResourceMappings.Caption = "LoginMeno"
        ResourceMappings.Id = "Oid"
    End Sub

    ''' <summary>
    ''' Appends the responsible user's login, read through a separate unit of work disposed by
    ''' Using. Example: "Meeting" becomes "Meeting - {LoginMeno}". When ResourceId is not a Guid,
    ''' name stays empty and the text ends in " - ".
    ''' </summary>
    Private Sub ASPxScheduler1_InitAppointmentDisplayText(sender As Object, e As AppointmentDisplayTextEventArgs) Handles ASPxScheduler1.InitAppointmentDisplayText
        Dim name As String = ""

        If e.Appointment.ResourceId.GetType Is GetType(Guid) Then
            Using uow = New UnitOfWorkSun(oAplikaciaData)
                Dim ResourceData As tUzivatel = CType(uow.GetObjectByKey(GetType(tUzivatel), e.Appointment.ResourceId), tUzivatel)
                name = ResourceData.LoginMeno
            End Using
        End If
        e.Text = e.Text & " - " & name
    End Sub

    ''' <summary>
    ''' Cancelling here means the appointment edit form is never shown.
    ''' </summary>
    Protected Sub ASPxScheduler1_AppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxScheduler.AppointmentFormEventArgs) Handles ASPxScheduler1.AppointmentFormShowing
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Likewise blocks in-place editing, so appointments are never edited inline.
    ''' </summary>
    Protected Sub ASPxScheduler1_AppointmentInplaceEditorShowing(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxScheduler.AppointmentInplaceEditorEventArgs) Handles ASPxScheduler1.AppointmentInplaceEditorShowing
        e.Cancel = True
    End Sub
#End Region

    ' Custom localizer to localize scheduler UI texts.
    Public Class MyLocalizer
        Inherits ASPxSchedulerLocalizer

        ''' <summary>
        ''' Only TodayCaption is replaced; every other id falls through to the base localizer.
        ''' </summary>
        Public Overrides Function GetLocalizedString(ByVal id As ASPxSchedulerStringId) As String
            Dim str As String = ""
            Select Case id
                Case ASPxSchedulerStringId.TodayCaption
                    Return "Dnes"
                Case Else
                    str = MyBase.GetLocalizedString(id)
            End Select
            Return str
        End Function
    End Class

End Class
End Namespace
