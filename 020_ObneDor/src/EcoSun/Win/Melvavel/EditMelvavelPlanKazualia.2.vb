' Edits a tMelvavelPlanKazualii record, either on its own or in calendar mode tied to a scheduler
' appointment. Calendar mode depends on the helper object that InitPred takes from the edit
' parameters; with a helper, the form reuses that helper's scheduler control and appointment
' through an AppointmentFormController. The constructor body relies on Kalendar and SchodzkaHelper
' already being set, then seeds times for new records and binds editors to the object's
' properties. On Load the status, label and all-day state are filled in, and after a save the
' controller's changes are applied to the appointment.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports ObneDor.Fw

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPlanKazualia
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Typed view of the base form's EditObject; the implicit conversion fails at runtime if the
    ''' edited object is of another type.
    ''' </summary>
    Public ReadOnly Property EditPlanKazualia As tMelvavelPlanKazualii
        Get
            Return EditObject
        End Get
    End Property
    ''' <summary>
    ''' Reads through control's storage, so control and its Storage must be set before this is read.
    ''' </summary>
    Protected ReadOnly Property Appointments() As AppointmentStorage
        Get
            Return control.Storage.Appointments
        End Get
    End Property
    Protected ReadOnly Property Resources() As ResourceStorage
        Get
            Return control.Storage.Resources
        End Get
    End Property
    Public openRecurrenceForm As Boolean = False
    Public Dokoncit As Boolean = False
    ''' <summary>
    ''' True while SuspendUpdate calls outnumber ResumeUpdate calls; for example, two suspends and
    ''' one resume leave the count at 1, so it stays True.
    ''' </summary>
    Protected ReadOnly Property IsUpdateSuspended() As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property
    ''' <summary>
    ''' Built once on first read. It attaches a storage fed from EditUnitOfWork's calendar and
    ''' resource collections to control, then wraps the matching appointment in a controller. Later
    ''' reads return the cached instance.
    ''' </summary>
    Public ReadOnly Property UpdateController() As DevExpress.XtraScheduler.UI.AppointmentFormController
        Get
            If _UpdateController Is Nothing Then


                Dim bSchedulerControl As New bSchedulerControl
                Dim bSchedulerStorageKazualia As New bSchedulerStorageKazualia(AplikaciaData)
                bSchedulerStorageKazualia.EnableReminders = False
                Dim CalendarCollection = tMelvavelPlanKazualii.GetCalendarCollection(EditUnitOfWork)
                Dim ResourcesCollection = tMelvavelPlanKazualii.GetResourcesCollection(EditUnitOfWork)
                bSchedulerStorageKazualia.Appointments.DataSource = CalendarCollection
                bSchedulerStorageKazualia.Resources.DataSource = ResourcesCollection
                Me.control.Storage = bSchedulerStorageKazualia
                ' Find returns the first appointment that FindAppointment accepts, or Nothing when
                ' none matches; the controller is still created in that case.
                apt = control.Storage.Appointments.Items.Find(AddressOf Me.FindAppointment)
                _UpdateController = New DevExpress.XtraScheduler.UI.AppointmentFormController(control, apt)
            End If
            Return _UpdateController
        End Get
    End Property
    ''' <summary>
    ''' Matches the appointment whose Oid custom field equals the edited object's Oid, so the
    ''' calendar source must expose Oid as a custom field.
    ''' </summary>
    Private Function FindAppointment(ByVal apt As Appointment) As Boolean
        Return CType(apt.CustomFields("Oid"), Guid) = EDP.EditObject.Oid
    End Function

    Public Sub New()

        ' Toto volanie je vyžadováno Návrhárom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        If IsDesignMode Then
            Return
        End If
    End Sub


    ''' <summary>
    ''' Design-mode instances return before InitializeComponent. In calendar mode the new-item
    ''' branch reads SchodzkaHelper.apt, so the helper must already be set.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If IsDesignMode Then
            Return
        End If
        InitializeComponent()
        If Kalendar = eKalendar.Kalendar Then
            InitKalendarStorages()
            If EditMod = Fw.Win.EditMod.NewItem Then     'Nasetujem termin zo schodzky
                EditPlanKazualia.Termin = SchodzkaHelper.apt.Start
                EditPlanKazualia.TerminDo = SchodzkaHelper.apt.End
                EditPlanKazualia.Kalendar = True
            End If
        Else
            ' Without a calendar, a new record starts now and lasts one hour; for example, one
            ' created at 10:15 ends at 11:15.
            If EditMod = Fw.Win.EditMod.NewItem Then     'Nasetujem termin zo schodzky
                EditPlanKazualia.Termin = Now
                EditPlanKazualia.TerminDo = Now.AddHours(1)
            End If
        End If
        InitProperties()
    End Sub
    ''' <summary>
    ''' Points the status and label editors at the scheduler's storage, so their choice lists come
    ''' from it; control must be set first.
    ''' </summary>
    Private Sub InitKalendarStorages()
        edStatus.Storage = control.Storage
        edLabel.Storage = control.Storage
        control.Storage.Appointments.Labels.BeginUpdate()
    End Sub
    ''' <summary>
    ''' With no helper, Kalendar is left unchanged and no controller is created. With a helper,
    ''' calendar mode is turned on and the helper's control and appointment are reused for both new
    ''' and existing records.
    ''' </summary>
    Public Overrides Sub InitPred()

        SchodzkaHelper = EDP.PomocnyObjekt
        If SchodzkaHelper Is Nothing Then
        Else
            Kalendar = eKalendar.Kalendar
            If EditMod = EditMod.NewItem Then
                CreateSchedulerControlFromHelper()
            Else
                CreateSchedulerControlFromHelper()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Takes the helper's control and appointment as they are, so the controller built here, and
    ''' ApplyChanges after a save, act on the appointment the caller holds.
    ''' </summary>
    Private Sub CreateSchedulerControlFromHelper()
        control = SchodzkaHelper.control
        apt = SchodzkaHelper.apt
        openRecurrenceForm = SchodzkaHelper.openRecurrenceForm
        Me.controller = New DevExpress.XtraScheduler.UI.AppointmentFormController(control, apt)
    End Sub
    ''' <summary>
    ''' Builds a standalone scheduler whose storage reads from a fresh in-memory XPO database with
    ''' its own application data and unit of work, so EditUnitOfWork is not involved; a new normal
    ''' appointment backs the controller.
    ''' </summary>
    Private Sub CreateSchedulerControl()
        control = New bSchedulerControl
        Dim bSchedulerStorageKazualia As New bSchedulerStorageKazualia(AplikaciaData)
        bSchedulerStorageKazualia.EnableReminders = False
        Dim SpolocneAppData As New SpolocneAppDataEcoSun()
        Dim App As New Data.AplikaciaDataEcosun(eAplikaciaTyp.AplikaciaClient, SpolocneAppData)
        Dim DataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
        App.NastavDefaultDataLayerSun(DataLayer)
        Dim UOF As New Data.UnitOfWorkEcoSun(App)
        Dim CalendarCollection = tMelvavelPlanKazualii.GetCalendarCollection(UOF)
        Dim ResourcesCollection = tMelvavelPlanKazualii.GetResourcesCollection(UOF)
        bSchedulerStorageKazualia.Appointments.DataSource = CalendarCollection
        bSchedulerStorageKazualia.Resources.DataSource = ResourcesCollection
        Me.control.Storage = bSchedulerStorageKazualia
        Dim im As tMelvavelPlanKazualii = EditPlanKazualia
        If im Is Nothing Then
        End If
        apt = control.Storage.CreateAppointment(AppointmentType.Normal)
        Me.controller = New DevExpress.XtraScheduler.UI.AppointmentFormController(control, apt)
    End Sub
    ''' <summary>
    ''' CreateSchedulerControl must run before InitKalendarStorages, because the latter reads
    ''' control.Storage.
    ''' </summary>
    Private Sub ActivateSchedulerControl()
        Kalendar = eKalendar.Kalendar
        CreateSchedulerControl()
        InitKalendarStorages()
    End Sub

    ''' <summary>
    ''' Loads the stored status and label ids into the editors in any mode other than Nič; the
    ''' subject box gets focus only in full calendar mode.
    ''' </summary>
    Private Sub InitKalendar()
        If Kalendar <> eKalendar.Nič Then
            edStatus.AppointmentStatus = Appointments.Statuses.GetById(EditPlanKazualia.StavSchodzky)
            edLabel.AppointmentLabel = Appointments.Labels.GetById(EditPlanKazualia.Label)
        End If
        If Kalendar = eKalendar.Kalendar Then
            bTextEditPredmet.Select()
        End If
    End Sub


    ''' <summary>
    ''' New records get the Kalendar flag on and type Iné. Once the record has Kazualie entries, the
    ''' type and person lookups are locked.
    ''' </summary>
    Private Sub InitProperties()
        If EditMod = Fw.Win.EditMod.NewItem Then
            EditPlanKazualia.Kalendar = True
        End If
        If EditPlanKazualia.Kazualie.Count > 0 Then BEnumGridLookUpEditTypKazualie.Enabled = False : BSearchLookUpEditXnoOsoba.Enabled = False

        BindXpoCheckEdit(BCheckEditKalendar, "Kalendar")
        BindXpoDateEdit(BDateEditZmeneneDo, "DatumDo")
        BindXpoTextEdit(BCalcEditTrvanie, "Trvanie")
        BindXpoTextEdit(BCalcEditCesta, "Cesta")
        BindXpoTextEdit(BTextEditTag, "Tag")
        BindXpoTextEdit(bTextEditPredmet, "Zadanie")

        BindXpoCheckEdit(BCheckEditCelodenna, "CelyDen")
        BindXpoTextEdit(BMemoEditPopisSchodzky, "PopisKazualie")
        BindXpoTextEdit(bTextEditMiesto, "Miesto")

        ' The date and time editors share Termin and TerminDo, each showing one part of the same
        ' DateTime; mask t shows the short time pattern.
        BindXpoDateEdit(BDateEditZaciatok, "Termin")
        BindXpoTextEdit(BTimeEditZaciatok, "Termin")
        BindXpoDateEdit(BDateEditKoniec, "TerminDo")
        BindXpoTextEdit(BTimeEditKoniec, "TerminDo")
        CType(BTimeEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"
        CType(BTimeEditKoniec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"
        ' Supplies the municipality and free-person collections used by the search lookups below,
        ' so it must exist before those bindings.
        luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, EditPlanKazualia.Oid)
        BindImageComboBoxEditEnum(BEnumGridLookUpEditTypKazualie, GetType(EnumTypPlanKazualie), "TypKazualie")
        ' Trvanie is bound a second time, as hours on the time span editor, and updates on every
        ' change so both editors show the same value.
        BTimeSpanEditTrvanie.DataBindings.Add(New Binding("EditValueHours", EditCollection, "Trvanie", True, DataSourceUpdateMode.OnPropertyChanged))
        BindSearchLookUpEdit(BSearchLookUpEditMiestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, "MiestoKazualie!", tObce.Fields.NazovObce.PropertyName)

        BindXpoLookup(BLookUpEditResource, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tUloha.Fields.Zodpovedny.PropertyName & "!", tUzivatel.Fields.LoginMeno.PropertyName)

        UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, , True)
        BindSearchLookUpEdit(BSearchLookUpEditXnoOsoba, "CeleMeno", luPanelInfoParametre.VolneOsoby, "Osoba!", "Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa")

        If EDP.VolalRodic Then
            BSimpleButtonDalsiKrok.Enabled = False
        End If

        If EditMod = EditMod.NewItem Then
            EditPlanKazualia.TypKazualie = EnumTypPlanKazualie.Iné
        End If
    End Sub

    ''' <summary>
    ''' Re-runs UpdateForm so the time editors follow the CelyDen value.
    ''' </summary>
    Private Sub BCheckEditCelodenna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditCelodenna.CheckedChanged

        UpdateForm()
    End Sub

    Friend Sub SetGridPanels()


        InitPanels()

    End Sub

    Private Sub EditUloha_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub
    ''' <summary>
    ''' Order matters: calendar values are loaded before UpdateForm reads the controller and commits
    ''' pending edits.
    ''' </summary>
    Private Sub EditUloha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsDesignMode Then
        Else
            LoadInitControls()
            UpdateForm()
            NastavFarbickyApointmentu()

        End If
    End Sub
    ''' <summary>
    ''' For a new calendar record, copies the appointment's all-day flag; when it is set, Termin and
    ''' TerminDo are taken again from the appointment.
    ''' </summary>
    Public Sub LoadInitControls()
        InitKalendar()
        If Kalendar = eKalendar.Kalendar And EditMod = Fw.Win.EditMod.NewItem Then ' Nasetujem termin zo schodzky
            Me.BCheckEditCelodenna.EditValue = Me.SchodzkaHelper.apt.AllDay
            If Me.SchodzkaHelper.apt.AllDay Then
                EditPlanKazualia.Termin = SchodzkaHelper.apt.Start
                EditPlanKazualia.TerminDo = SchodzkaHelper.apt.End
            End If
        End If


    End Sub
    ''' <summary>
    ''' Time editors are disabled for all-day records. With a controller, status, label and location
    ''' are copied from it inside a suspend/resume pair; the Finally restores the count even if a
    ''' lookup throws. EndCurrentEdit then commits pending binding edits to the edited object.
    ''' </summary>
    Public Sub UpdateForm()
        Me.BTimeEditZaciatok.Enabled = Not EditPlanKazualia.CelyDen
        Me.BTimeEditKoniec.Enabled = Not EditPlanKazualia.CelyDen
        If Not controller Is Nothing Then
            SuspendUpdate()
            Try
                edStatus.AppointmentStatus = Appointments.Statuses.GetById(controller.StatusKey)
                edLabel.AppointmentLabel = Appointments.Labels.GetById(controller.LabelKey)
                bTextEditMiesto.Text = controller.Location
            Finally
                ResumeUpdate()
            End Try
            BindingContext(EditCollection).EndCurrentEdit()
        End If
    End Sub
    ''' <summary>
    ''' Calls nest, and each one must be paired with a ResumeUpdate.
    ''' </summary>
    Protected Sub SuspendUpdate()
        suspendUpdateCount += 1
    End Sub
    ''' <summary>
    ''' Keeps the count at zero or above, so an extra resume has no effect.
    ''' </summary>
    Protected Sub ResumeUpdate()
        If suspendUpdateCount > 0 Then suspendUpdateCount -= 1
    End Sub
    ''' <summary>
    ''' Builds a storage over tUloha calendar and resource collections from EditUnitOfWork.
    ''' </summary>
    Private Function GetSchedulerStorageSchodzka() As bSchedulerStorageUloha
        Dim bSchedulerStorageUloha As New bSchedulerStorageUloha(AplikaciaData)
        Dim CalendarCollection = tUloha.GetCalendarCollection(EditUnitOfWork)
        Dim ResourcesCollection = tUloha.GetResourcesCollection(EditUnitOfWork)
        bSchedulerStorageUloha.Appointments.DataSource = CalendarCollection
        bSchedulerStorageUloha.Resources.DataSource = ResourcesCollection
        Return bSchedulerStorageUloha
    End Function

    ''' <summary>
    ''' After the form saves, pushes the controller's edited values into its appointment so the
    ''' calendar matches the record.
    ''' </summary>
    Private Sub EditUloha_AfterSave() Handles Me.AfterSave
        If Not controller Is Nothing Then
            controller.ApplyChanges()
        End If
    End Sub

End Class
End Namespace
