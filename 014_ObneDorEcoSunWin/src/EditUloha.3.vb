' Sets up the task editing form. The constructors check the license and, when the form is opened
' from a calendar, take context from a scheduler helper; otherwise a standalone scheduler can be
' built. New tasks are seeded from the calendar slot or from a parent task, and then the
' organization, site, device and case lookups and the link labels are bound. A scheduler helper
' passed in the edit parameters makes InitPred switch the form into calendar mode and reuse the
' helper's control and appointment. ActivateSchedulerControl instead builds a private scheduler
' over an in-memory store and sets form mode. The shared fields control, apt and controller tie
' these paths together.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Utility.RawInput
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.Scheduler
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraRichEdit
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Pdf
Imports DevExpress.Diagram.Core
Imports DevExpress.Utils.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Snap
Imports DevExpress.Snap.Core


Partial Public Class EditUloha
    Inherits EditUlohaBase

    Dim PovolenaZmenaZadania As Boolean = True
    Public BindedPodrobnosti As Boolean = False
    Dim StopkyAkt As Stopwatch = New Stopwatch

    ''' <summary>
    ''' Copied from the scheduler helper; it tells whether the recurrence dialog should open for the
    ''' picked appointment.
    ''' </summary>
    Public openRecurrenceForm As Boolean = False

    Dim OpakovaniePovodne As String = String.Empty
    Dim bolLoad As Boolean = False


    ''' <summary>
    ''' Built on first read and cached in _UpdateController. It loads the task calendar and resource
    ''' collections from the form's own unit of work into a fresh storage with reminders off and
    ''' attaches that storage to control. It then finds the appointment whose Id equals the edited
    ''' task's Oid, stores it in apt and wraps both in a new controller.
    ''' </summary>
    Public ReadOnly Property UpdateController() As AppointmentFormController
        Get
            If _UpdateController Is Nothing Then

                Dim kalendarControl As New bSchedulerControl

                Dim ucs As New bSchedulerStorageUloha(AplikaciaData) With {.EnableReminders = False}

                Dim calendarCollection = tUloha.GetCalendarCollection(EditUnitOfWork)
                Dim resourcesCollection = tUloha.GetResourcesCollection(EditUnitOfWork)

                ucs.Appointments.DataSource = calendarCollection
                ucs.Resources.DataSource = resourcesCollection

                ' The shared control must already exist here; it is set by InitPred through the
                ' helper or by ActivateSchedulerControl.
                control.Storage = ucs

                apt = control.Storage.Appointments.Items.Find(AddressOf FindAppointment)


                _UpdateController = New AppointmentFormController(control, apt)

            End If
            Return _UpdateController
        End Get

    End Property

    ''' <summary>
    ''' Predicate for the search above. It unboxes the appointment Id as a Guid and compares it with
    ''' the edited object's Oid, so every appointment id in the storage must be a Guid or the cast
    ''' fails.
    ''' </summary>
    Private Function FindAppointment(ByVal apt As Appointment) As Boolean

        Return DirectCast(apt.Id, Guid) = EDP.EditObject.Oid
    End Function

    ''' <summary>
    ''' Parameterless constructor used by the designer; the license check runs only outside design
    ''' mode.
    ''' </summary>
    Sub New()

        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            InitLicense()

        End If
    End Sub


    Sub New(EDP As EditDetailParametre)


        MyBase.New(EDP)
        If Not Systemove.IsDesignMode Then

            InitializeComponent()
            InitLicense()

            BarBackgroundColor = EcoSun.Data.Konstanty.BackColorUlohy


            ' Kalendar is switched to calendar mode by InitPred when the parameters carry a
            ' scheduler helper. A new task then takes its dates from the helper's appointment: a
            ' slot dragged from 9:00 to 10:30 gives Termin 9:00 and TerminDo 10:30.
            If Kalendar = eKalendar.Kalendar Then

                InitKalendarStorages()


                If Me.EditMod = EditMod.Novy Then
                    Me.EditUloha.Termin = SchodzkaHelper.apt.Start
                    Me.EditUloha.TerminDo = SchodzkaHelper.apt.End
                    Me.EditUloha.Kalendar = True
                End If
            End If
            If Me.EditMod = EditMod.Edit Then
                ' Opening an existing task for editing marks it as read.
                Me.EditUloha.OznacAkoPrecitanu()
            End If

            If Me.EditMod = EditMod.Novy Then
                If ParentObject IsNot Nothing Then
                    If TypeOf ParentObject Is tUloha Then
                        Dim rodicovskaUloha As tUloha = DirectCast(ParentObject, tUloha)
                        ' Tasks created under a parent share one root in SpolocnaUloha. A parent
                        ' without one becomes its own root, so its first child links to it.
                        ' Children of any later member reuse that same root rather than nesting
                        ' deeper, and the responsible person is inherited too.
                        If rodicovskaUloha.SpolocnaUloha Is Nothing Then
                            rodicovskaUloha.SpolocnaUloha = rodicovskaUloha
                            Me.EditUloha.SpolocnaUloha = rodicovskaUloha
                        Else
                            Me.EditUloha.SpolocnaUloha = rodicovskaUloha.SpolocnaUloha
                        End If
                        Me.EditUloha.Zodpovedny = rodicovskaUloha.Zodpovedny
                    End If
                End If
            End If

            ' These run after the edit object is seeded, so the form shows the inherited dates,
            ' root task and responsible person.
            PridajSendMessageButton()
            InitProperties()
            UpdateForm()

        End If

    End Sub


    ''' <summary>
    ''' Adds ctrl to the approval layout group, naming the item "Lay" plus pole, filling the item's
    ''' client area and hiding its caption.
    ''' </summary>
    Private Function CreateLayoutItem(pole As String, ctrl As Global.System.Windows.Forms.Control) As DevExpress.XtraLayout.LayoutControlItem
        Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroupSchvalovanie.AddItem(pole, ctrl)
        item1.Text = pole
        item1.Name = "Lay" + pole
        item1.FillControlToClientArea = True
        item1.TextVisible = False

        Return item1

    End Function

    Private Sub InitLicense()
        ' Checks the licensed record count for tUloha against a limit of 50 under the demo key,
        ' passing this form; the method ends right after in both outcomes.
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tUloha), "", Me, "AppCrmDemo", 50, Nothing) Then
            Return
        End If

    End Sub

    Private Sub InitKalendarStorages()

        ' Both editors read their choices from the scheduler storage, so control must have its
        ' storage before this runs.
        Me.edStatus.Storage = control.Storage
        Me.edLabel.Storage = control.Storage


    End Sub

    Public Overrides Sub InitPred()

        ' DirectCast fails for a helper of any other type. A missing helper leaves SchodzkaHelper
        ' as Nothing and the form outside calendar mode.
        SchodzkaHelper = DirectCast(EDP.PomocnyObjekt, PomocnyObjektScheduler)

        If Not SchodzkaHelper Is Nothing Then

            Kalendar = eKalendar.Kalendar
            ' Both branches do the same setup, so new and existing tasks both take the helper's
            ' control and appointment.
            If Me.EditMod = EditMod.Novy Then
                CreateSchedulerControlFromHelper()

            Else
                CreateSchedulerControlFromHelper()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reuses the calling calendar's control and appointment instead of building new ones, so the
    ''' controller edits the appointment the user picked.
    ''' </summary>
    Private Sub CreateSchedulerControlFromHelper()

        control = SchodzkaHelper.control
        apt = SchodzkaHelper.apt
        openRecurrenceForm = SchodzkaHelper.openRecurrenceForm
        controller = New AppointmentFormController(control, apt)


    End Sub

    Private Sub CreateSchedulerControl()
        control = New bSchedulerControl
        Dim ucs As New bSchedulerStorageUloha(AplikaciaData) With {.EnableReminders = False}

        ' The standalone scheduler gets its own application data over an in-memory XPO store that
        ' creates database and schema on demand. Its calendar and resource collections therefore
        ' come from that empty store, not from the real database.
        Dim docasnaAplikaciaData As New AplikaciaDataEcosun(eAplikaciaTyp.Win, New SpolocneAppDataEcoSun)

        Dim dataLayer As New SimpleDataLayerSun(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
        docasnaAplikaciaData.NastavDefaultDataLayerSun(dataLayer)
        Dim editUow = New UnitOfWorkEcoSun(docasnaAplikaciaData)


        Dim calendarCollection = tUloha.GetCalendarCollection(editUow)
        Dim resourcesCollection = tUloha.GetResourcesCollection(editUow)

        ucs.Appointments.DataSource = calendarCollection
        ucs.Resources.DataSource = resourcesCollection

        control.Storage = ucs

        ' A non-empty recurrence string means a recurring series, so a pattern appointment is
        ' created; otherwise a normal one.
        If Not String.IsNullOrEmpty(Me.EditUloha.Opakovanie) Then
            apt = control.Storage.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Pattern)
        Else
            apt = control.Storage.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal)

        End If

        controller = New AppointmentFormController(control, apt)
    End Sub

    ''' <summary>
    ''' Order matters: the mode is set first, InitKalendarStorages reads control.Storage and so must
    ''' follow CreateSchedulerControl, and UpdateForm then refreshes with the new state.
    ''' </summary>
    Private Sub ActivateSchedulerControl()
        Kalendar = eKalendar.Formular

        CreateSchedulerControl()
        InitKalendarStorages()

        Me.UpdateForm()
    End Sub

    Private Sub InitKalendar()

        ' Outside plain form mode, the status and label ids stored on the task are resolved to
        ' scheduler objects; in calendar mode focus goes to the subject box.
        If Kalendar <> eKalendar.Formular Then
            Me.edStatus.AppointmentStatus = Appointments.Statuses.GetById(EditUloha.StavSchodzky)

            Me.edLabel.AppointmentLabel = Appointments.Labels.GetById(EditUloha.Label)
        End If

        If Kalendar = eKalendar.Kalendar Then
            bTextEditPredmet.Select()
        End If

    End Sub

    Private Sub NastavKategoriePripadu()


        ' Category lists are needed only for tasks tied to a case, and they are built once.
        ' Categories are filtered by the case's Typ, while subcategories load unfiltered, and a
        ' later change of case type does not refilter them. Without a case both stay as they were,
        ' possibly Nothing.
        If EditUloha.Pripad IsNot Nothing Then

            If KategoriaXPCollectionSun Is Nothing Then

                KategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPripadu), CriteriaOperator.Parse("Typ=?", EditUloha.Pripad.Typ))

                podKategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPripadu))

            End If

        End If

    End Sub

    Private Sub BindLookUpsPodrobnosti(Optional clear As Boolean = False)

        ' Bindings of the six organization, site and device lookups are cleared on the first call
        ' or when clear is True, so rebinding starts from empty collections. BindedPodrobnosti
        ' records that the first pass happened.
        If Not BindedPodrobnosti Or clear Then

            Me.BGridLookUpEditOrganizaciaPripad.DataBindings.Clear()
            Me.BLookUpEditPrevadzkaPripad.DataBindings.Clear()
            Me.BLookUpEditZariadeniePripad.DataBindings.Clear()

            Me.BGridLookUpEditOrganizacia.DataBindings.Clear()
            Me.BLookUpEditPrevadzka.DataBindings.Clear()
            Me.BLookUpEditZariadenie.DataBindings.Clear()
        End If
        ' Each lookup displays the named property, lists the given columns and binds to the
        ' matching task path. The case variants below bind through Pripad instead of the task
        ' itself.
        Me.BindXpoGridLookup(BGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tUloha.Fields.Organizacia.PropertyName + "!",
                             New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.IdOrganizacie.PropertyName,
                             tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)

        ' Site and device lookups appear only when the application enables the matching module
        ' setting.
        BLookUpEditPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        Me.BindXpoGridLookup(BLookUpEditPrevadzka, tPrevadzka.Fields.Nazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tUloha.Fields.Prevadzka.PropertyName + "!", New String() {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName}, 0)


        BLookUpEditZariadenie.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyZariadenia")
        Me.BindXpoGridLookup(BLookUpEditZariadenie, tZariadenie.Fields.CelyNazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)), tUloha.Fields.Zariadenie.PropertyName + "!",
                             New String() {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName,
                             tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)

        NastavKategoriePripadu()

        Me.BLookUpPripadKategoria.Properties.DataSource = KategoriaXPCollectionSun

        Me.BLookUpPripadPodkategoria.Properties.DataSource = podKategoriaXPCollectionSun

        Me.BindXpoGridLookup(BGridLookUpEditOrganizaciaPripad, tOrganizacia.Fields.Nazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Pripad.Organizacia!",
                             New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.IdOrganizacie.PropertyName,
                             tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)

        Me.BLookUpEditPrevadzkaPripad.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        Me.BindXpoGridLookup(BLookUpEditPrevadzkaPripad, tPrevadzka.Fields.Nazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tUloha.Fields.Pripad.Prevadzka.PropertyName + "!", New String() {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName}, 0)

        Me.BLookUpEditZariadeniePripad.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyZariadenia")

        Me.BindXpoGridLookup(BLookUpEditZariadeniePripad, tZariadenie.Fields.CelyNazov.PropertyName,
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)), tUloha.Fields.Pripad.Zariadenie.PropertyName + "!",
                             New String() {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName,
                             tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)


        ' DirectCast requires AplikaciaData to be AplikaciaDataEcosun. With Cyreza set, the
        ' participant lookup offers the case's related organizations and its layout item is shown;
        ' without a case its data source is left unchanged.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            If EditUloha.Pripad IsNot Nothing Then
                Me.BLookUpEditUcastnik.Properties.DataSource = EditUloha.Pripad.SuvisiaceOrganizacie
            End If
            Me.LayoutControlItem76.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else

            Me.LayoutControlItem76.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        ' Link labels are refreshed on every call, not only on the first pass.
        NastavLinkTexty()


        BindedPodrobnosti = True

    End Sub

    Private Sub NastavLinkTexty()

        ' The shared-task label shows the root task's log text, or is emptied and hidden when
        ' there is none.
        If DirectCast(EditObject, tUloha).SpolocnaUloha IsNot Nothing Then
            Me.BLinkLabelSpolocna.Text = DirectCast(EditObject, tUloha).SpolocnaUloha.LogString
            Me.BLinkLabelSpolocna.Visible = True
        Else
            Me.BLinkLabelSpolocna.Text = String.Empty
            Me.BLinkLabelSpolocna.Visible = False
        End If


        ' For the parent task only the text is set when one exists; visibility is changed here
        ' only to hide the label.
        If DirectCast(EditObject, tUloha).NadUloha IsNot Nothing Then
            Me.BLinkLabelNadUloha.Text = DirectCast(EditObject, tUloha).NadUloha.LogString
        Else
            Me.BLinkLabelNadUloha.Text = String.Empty
            Me.BLinkLabelNadUloha.Visible = False

        End If

        ' With the Pravnik or Bukna setting, a new or cloned task opened from a post record is
        ' attached to that post before the post label is filled, so the label shows it at once. Or
        ' and And evaluate every operand, so both casts of AplikaciaData run each time.
        If (DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna) And (Me.EditMod = EditMod.Novy Or Me.EditMod = EditMod.Clone) Then
            If Not IsNothing(ParentObject) Then
                If TypeOf ParentObject Is tPosta Then
                    Me.EditUloha.Posta = DirectCast(ParentObject, tPosta)
                End If
            End If
        End If

        If DirectCast(EditObject, tUloha).Posta IsNot Nothing Then
            Me.BLinkLabelPosta.Text = DirectCast(EditObject, tUloha).Posta.LogString
        Else
            Me.BLinkLabelPosta.Text = String.Empty
            Me.BLinkLabelPosta.Visible = False
        End If


    End Sub

    Dim uzShowTree As Boolean = False

End Class
