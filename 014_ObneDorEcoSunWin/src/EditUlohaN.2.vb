' Edits a task (tUloha) either on its own or when opened from a scheduler, keeping the scheduler
' state in the class's control, apt and controller fields. InitPred takes the scheduler control
' and appointment from a scheduler helper object and switches to calendar mode. The parameterised
' constructor then attaches the status and label editors to that storage. For a new task it copies
' the times and the responsible user from the appointment, links the task to a shared task, and
' refreshes the form. When no helper exists, ActivateSchedulerControl builds a standalone
' scheduler over an empty in-memory data store.
Imports System.ComponentModel

Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Partial Public Class EditUlohaN
    Inherits EditUlohaBase

#Region " Vlastnosti "
    ''' <summary>
    ''' Reads through control.Storage, so control and its storage must already be set by
    ''' CreateSchedulerControlFromHelper, CreateSchedulerControl or UpdateController, otherwise this
    ''' throws a null reference.
    ''' </summary>
    Protected ReadOnly Property Appointments() As AppointmentStorage
        Get
            Return control.Storage.Appointments
        End Get
    End Property
    Public ReadOnly Property EditObjectUloha() As tUloha
        Get
            Return EditObject
        End Get
    End Property

    Private AktualnyDrop As DropType = DropType.ziadny
    Private PovolenaZmenaZadania As Boolean = True
    ''' <summary>
    ''' True while suspendUpdateCount is above zero, so nested suspends stay suspended until every
    ''' one has been released.
    ''' </summary>
    Protected ReadOnly Property IsUpdateSuspended() As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property
    ''' <summary>
    ''' Built lazily on first access and cached. It attaches a new storage, loaded from the edit
    ''' unit of work's calendar and resource collections, to control, replacing its previous
    ''' storage. It then picks the appointment whose Id equals the edited object's Oid and wraps it
    ''' in a controller.
    ''' </summary>
    Public ReadOnly Property UpdateController() As AppointmentFormController
        Get
            If _UpdateController Is Nothing Then
                Dim tmpControl As New bSchedulerControl()
                Dim tmpStorage As New bSchedulerStorageUloha(AplikaciaData)
                tmpStorage.EnableReminders = False
                Dim CalendarCollection As XPCollectionSun = tUloha.GetCalendarCollection(EditUnitOfWork)
                Dim ResourcesCollection As XPCollectionSun = tUloha.GetResourcesCollection(EditUnitOfWork)
                tmpStorage.Appointments.DataSource = CalendarCollection
                tmpStorage.Resources.DataSource = ResourcesCollection
                control.Storage = tmpStorage
                apt = control.Storage.Appointments.Items.Find(AddressOf FindAppointment)
                _UpdateController = New AppointmentFormController(control, apt)
            End If
            Return _UpdateController
        End Get
    End Property
    ''' <summary>
    ''' DirectCast expects apt.Id to hold a boxed Guid; an appointment with any other Id type raises
    ''' InvalidCastException here instead of simply not matching.
    ''' </summary>
    Private Function FindAppointment(ByVal apt As Appointment) As Boolean
        Return DirectCast(apt.Id, Guid) = CType(EDP.EditObject, XPObjectBase).Oid
    End Function
    ''' <summary>
    ''' Set to True by BindLookUpsPodrobnosti once the detail lookups have been bound.
    ''' </summary>
    Private BindedPodrobnosti As Boolean = False
    ''' <summary>
    ''' Copied from the scheduler helper in CreateSchedulerControlFromHelper.
    ''' </summary>
    Private openRecurrenceForm As Boolean = False
    Private OpakovaniePovodne As String = String.Empty

#End Region
#Region " Konstruktory "

    Public Sub New()
        MyBase.New()

        'This call is required by the BusinessObjectEdit Windows Form Designer.
        InitializeComponent()
        ' In design mode the license check is skipped so the designer can open the form.
        If Not Systemove.IsDesignMode Then InitLicense()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' In design mode all initialisation, InitializeComponent included, is skipped.
        If Not Systemove.IsDesignMode Then

            'This call is required by the BusinessObjectEdit Windows Form Designer.
            InitializeComponent()
            InitLicense()

            BarBackgroundColor = EcoSun.Data.Konstanty.BackColorUlohy

            ' Kalendar holds eKalendar.Kalendar only after InitPred has accepted a scheduler
            ' helper, so this branch runs only for tasks opened from the scheduler.
            If Kalendar = eKalendar.Kalendar Then
                InitKalendarStorages()
                If EditMod = EditMod.Novy Then
                    EditUloha.Termin = SchodzkaHelper.apt.Start
                    EditUloha.TerminDo = SchodzkaHelper.apt.End
                    ' The appointment's resource is used as the responsible user only when it is a
                    ' Guid; it is loaded as tUzivatel in the task's own unit of work.
                    If TypeOf apt.ResourceId Is Guid Then
                        Dim Zodpovedny = EditUloha.Uow.GetObjectByKey(Of tUzivatel)(apt.ResourceId)
                        EditUloha.Zodpovedny = Zodpovedny
                    End If
                    If AplikaciaData.SpolocneAppData.Obvofen Then
                        ' Minutes is the minutes component, not total minutes: 9:00–9:30 gives 30
                        ' and becomes 9:00–11:00, and 9:00–10:30 also gives 30 and likewise ends
                        ' at 11:00.
                        If (EditUloha.TerminDo - EditUloha.Termin).Minutes = 30 Then
                            EditUloha.TerminDo = EditUloha.Termin.AddHours(2)
                        End If
                    End If
                    EditUloha.Kalendar = True
                End If
            End If

            If EditMod = EditMod.EditPrecitane Then
                EditUloha.OznacAkoPrecitanu()
            End If

            If EditMod = EditMod.Novy Then
                If Not ParentObject Is Nothing Then
                    ' The first child of a parent makes the parent the root of its own shared
                    ' group; later children inherit that same root, so every task in the group
                    ' points to one shared task.
                    If TypeOf ParentObject Is tUloha Then
                        Dim ParentUloha As tUloha = ParentObject
                        If ParentUloha.SpolocnaUloha Is Nothing Then
                            ParentUloha.SpolocnaUloha = ParentUloha
                            EditUloha.SpolocnaUloha = ParentUloha
                        Else
                            EditUloha.SpolocnaUloha = ParentUloha.SpolocnaUloha
                        End If
                        EditUloha.Zodpovedny = ParentUloha.Zodpovedny
                    End If
                End If
            End If

            ' UpdateForm runs last, after the properties are initialised.
            PridajSendMessageButton()
            InitProperties()
            UpdateForm()
        End If
    End Sub

    Private Sub InitLicense()

        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tUloha), String.Empty, Me, "AppCrmDemo", 50, Nothing) Then
            Exit Sub
        End If
    End Sub
    Private Sub InitKalendarStorages()
        ' Both editors read their status and label lists from control.Storage, so control must be
        ' set before this call.
        edStatus.Storage = control.Storage
        edLabel.Storage = control.Storage
    End Sub

    Public Overrides Sub InitPred()
        If EDP.PomocnyObjekt Is Nothing Then Exit Sub
        ' GetType compares exact types, so a subclass of PomocnyObjektScheduler is rejected and
        ' the form stays in non-calendar mode.
        If EDP.PomocnyObjekt.GetType IsNot GetType(PomocnyObjektScheduler) Then Exit Sub
        SchodzkaHelper = EDP.PomocnyObjekt
        If SchodzkaHelper IsNot Nothing Then
            Kalendar = eKalendar.Kalendar
            If EditMod = EditMod.Novy Then
                CreateSchedulerControlFromHelper()
            Else
                CreateSchedulerControlFromHelper()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reuses the helper's scheduler control and appointment instead of creating new ones, so
    ''' changes made through the controller act on the helper's appointment.
    ''' </summary>
    Private Sub CreateSchedulerControlFromHelper()
        control = SchodzkaHelper.control
        apt = SchodzkaHelper.apt
        openRecurrenceForm = SchodzkaHelper.openRecurrenceForm
        controller = New AppointmentFormController(control, apt)
    End Sub
    ''' <summary>
    ''' The collections come from a new in-memory data store with its own application data and unit
    ''' of work, so they start empty and are separate from the edit unit of work.
    ''' </summary>
    Private Sub CreateSchedulerControl()
        control = New bSchedulerControl()
        Dim tmpStorage As New bSchedulerStorageUloha(AplikaciaData)
        tmpStorage.EnableReminders = False
        Dim NewAplData As New AplikaciaDataEcosun(eAplikaciaTyp.WinKomp, New SpolocneAppDataEcoSun)
        Dim NewDL = New SimpleDataLayerSun(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema))
        NewAplData.NastavDefaultDataLayerSun(NewDL)
        Dim UoW As New UnitOfWorkEcoSun(NewAplData)
        Dim CalendarCollection As XPCollectionSun = tUloha.GetCalendarCollection(UoW)
        Dim ResourcesCollection = tUloha.GetResourcesCollection(UoW)
        tmpStorage.Appointments.DataSource = CalendarCollection
        tmpStorage.Resources.DataSource = ResourcesCollection
        control.Storage = tmpStorage
        ' A non-empty recurrence string makes the appointment a recurrence pattern; otherwise it
        ' is a normal single appointment.
        If Not String.IsNullOrEmpty(EditUloha.Opakovanie) Then
            apt = control.Storage.CreateAppointment(AppointmentType.Pattern)
        Else
            apt = control.Storage.CreateAppointment(AppointmentType.Normal)
        End If
        controller = New AppointmentFormController(control, apt)
    End Sub

    ''' <summary>
    ''' The steps must run in this order: the storage has to exist before the editors are attached,
    ''' and the form is refreshed last.
    ''' </summary>
    Private Sub ActivateSchedulerControl()
        Kalendar = eKalendar.Formular
        CreateSchedulerControl()
        InitKalendarStorages()
        UpdateForm()
    End Sub

    Private Sub InitKalendar()
        If Kalendar <> eKalendar.Formular AndAlso control IsNot Nothing Then
            ' Status and label are looked up by the ids stored on the task.
            edStatus.AppointmentStatus = Appointments.Statuses.GetById(EditUloha.StavSchodzky)
            edLabel.AppointmentLabel = Appointments.Labels.GetById(EditUloha.Label)
        End If

        If Kalendar = eKalendar.Kalendar Then
            ' Focus goes to the subject box only in calendar mode.
            bTextEditPredmet.Select()
        End If
    End Sub


#End Region
#Region " Metody a funkcie "

    ''' <summary>
    ''' Vykona kontrolu objektu pred jeho ulozenim do databazi. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean

        ' Only the Zaldera configuration catches InvalidOperationException from the base save: it
        ' shows a message and returns False. Other configurations let the exception propagate.
        If AplikaciaData.SpolocneAppData.Zaldera Then
            Try
                Return MyBase.Save(TypSave)
            Catch ex As InvalidOperationException
                'uloha niekto zmenil databazovy typ nie je možné uložiť zmeny
                Call Info.Zakaz(My.Resources.Pro_EditUlohaN_UloheNiektoZmenilDatabazovyTypNieJeMozneUlozitZmeny)
                Return False
            End Try
        Else
            Return MyBase.Save(TypSave)
        End If

    End Function

    ''' <summary>
    ''' Prida lookups(vyhladavacie komponenty zvazane s presnym datovym zdrojom
    ''' 
    ''' </summary>
    ''' <param name="clear"></param>
    ''' <remarks></remarks>
    Private Sub BindLookUpsPodrobnosti(Optional ByVal clear As Boolean = False)

        ' Existing bindings are removed on the first call or when clear is True, before the
        ' lookups are bound again below.
        If Not BindedPodrobnosti Or clear Then

            BGridLookUpEditOrganizacia.DataBindings.Clear()
            BLookUpEditPrevadzka.DataBindings.Clear()
            BLookUpEditZariadenie.DataBindings.Clear()

        End If

        'Organizacia 
        BindXpoGridLookup(BGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                          tUloha.Fields.Organizacia.PropertyName & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 0)

        'Prevadzka 
        BLookUpEditPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BLookUpEditPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                          tUloha.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName}, 0)

        'Zariadenie
        BLookUpEditZariadenie.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyZariadenia")
        BindXpoGridLookup(BLookUpEditZariadenie, tZariadenie.Fields.CelyNazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)),
         tUloha.Fields.Zariadenie.PropertyName & "!", New String() {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName, tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)


        ' The link labels are refreshed after binding; NastavLinkTexty can also assign Posta from
        ' the parent object.
        NastavLinkTexty()

        BindedPodrobnosti = True
    End Sub
    Private Sub NastavLinkTexty()
        If EditUloha.SpolocnaUloha IsNot Nothing Then
            BLinkLabelSpolocna.Text = EditUloha.SpolocnaUloha.LogString
            BLinkLabelSpolocna.Visible = True
        Else
            BLinkLabelSpolocna.Text = String.Empty
            BLinkLabelSpolocna.Visible = False
        End If
        ' Unlike the shared-task label, this label is only hidden when empty and is not made
        ' visible here.
        If EditUloha.NadUloha IsNot Nothing Then
            BLinkLabelNadUloha.Text = EditUloha.NadUloha.LogString
        Else
            BLinkLabelNadUloha.Text = String.Empty
            BLinkLabelNadUloha.Visible = False
        End If
        ' For the Pravnik or Welnedor configurations, a new or copied task opened from a tPosta
        ' takes that mail as its Posta. This happens before the Posta label below is filled, so
        ' the label shows it.
        If (AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor) And (EditMod = EditMod.Novy Or EditMod = EditMod.Kopia) Then
            If Not IsNothing(ParentObject) AndAlso TypeOf ParentObject Is tPosta Then
                EditUloha.Posta = ParentObject
            End If
        End If
        If EditUloha.Posta IsNot Nothing Then
            BLinkLabelPosta.Text = EditUloha.Posta.LogString
        Else
            BLinkLabelPosta.Text = String.Empty
            BLinkLabelPosta.Visible = False
        End If
    End Sub
#End Region

End Class
