' Maintains a task edit form, with most weight on recurring tasks: a recurrence XML is expanded
' through the DevExpress scheduler into occurrence dates, and each date becomes a saved copy of
' the task sharing one OpakovanaUlohaSkupina group Guid. A new series is built by
' GenerujOpakovaneUlohy_Nova, while GenerujOpakovaneUlohy_Existujuca pushes changed fields and a
' changed schedule onto the open tasks already in the group. UpdateForm syncs controls from the
' bound task and the scheduler controller under a suspend counter. Further handlers start a
' follow-up task, a new task or a subtask, load detail panels on first display, and filter lookups
' by organization and by case type and category. Option Compare Text makes string tests here, such
' as the InStr and "[Not Specified]" checks, case-insensitive.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraScheduler
Imports System.IO
Imports DevExpress.XtraScheduler.Outlook.Forms
Imports DevExpress.XtraScheduler.Outlook
Imports DevExpress.XtraScheduler.Xml
Imports ObneDor.EcoSun.Data.eTypPripadu

Partial Public Class EditUloha
    Inherits EditUlohaBase


    ''' <summary>
    ''' Parses the recurrence XML into a RecurrenceInfo, builds a pattern appointment through the
    ''' form's scheduler storage and lets an OccurrenceCalculator list the occurrences; both series
    ''' generators use the returned collection only for its Start values and its Count.
    ''' </summary>
    Private Function KolekciaOpakujucichSaUloh(RiXML As String) As AppointmentBaseCollection
        Dim recurrenceInfo As New RecurrenceInfo()
        recurrenceInfo.FromXml(RiXML)
        Dim Vzor As Appointment = control.Storage.CreateAppointment(AppointmentType.Pattern, recurrenceInfo.Start, recurrenceInfo.End)
        Dim calculator As OccurrenceCalculator = OccurrenceCalculator.CreateInstance(recurrenceInfo)
        ' The search interval runs from the recurrence start to one hour past its end, and only
        ' occurrences the calculator places inside this interval are returned.
        Dim visibleInterval As New TimeInterval(recurrenceInfo.Start, recurrenceInfo.End + TimeSpan.FromHours(1))
        Return calculator.CalcOccurrences(visibleInterval, Vzor)
    End Function

    ''' <summary>
    ''' Expands a task that has just received a recurrence into a series; the source task stands for
    ''' occurrence 0, so the loop starts at index 1 and saves one copy per later occurrence.
    ''' </summary>
    Private Sub GenerujOpakovaneUlohy_Nova(Uloha As tUloha)
        ' Worked example: with 4 occurrences the loop runs for n = 1, 2 and 3, saving three copies
        ' dated to those occurrences' starts; with 1 occurrence no copy is made.
        Dim n As Int32 = 1
        Dim Skupina As Guid = Guid.NewGuid()
        Dim NovaUloha As tUloha

        Dim xco As AppointmentBaseCollection = KolekciaOpakujucichSaUloh(Uloha.Opakovanie)
        Do While n < xco.Count
            NovaUloha = Nothing
            NovaUloha = KopiaUlohy(Uloha)
            NovaUloha.Termin = xco(n).Start
            NovaUloha.Dokoncene = False
            NovaUloha.OpakovanaUlohaSkupina = Skupina

            ' Each copy is saved into EditUnitOfWork right away, and all of them carry the same
            ' freshly generated group Guid.
            NovaUloha.Save()
            n = n + 1
        Loop
        ' The source task receives the same group Guid, so later edits and the form's detach
        ' button treat it as part of the series.
        If n > 0 Then
            Uloha.OpakovanaUlohaSkupina = Skupina
        End If
    End Sub

    ''' <summary>
    ''' Clones a task with CopyXPOHelper, using EditUnitOfWork as both source and target session, so
    ''' the clone lives in the same unit of work as the form's task.
    ''' </summary>
    Private Function KopiaUlohy(Uloha As tUloha) As tUloha 'Original>Kopirovany    

        Dim ch As New CopyXPOHelper(EditUnitOfWork, EditUnitOfWork)
        Dim Task As tUloha = ch.Copy(Of tUloha)(Uloha)
        ch = Nothing
        Return Task

    End Function

    ''' <summary>
    ''' Carries edits of a series member onto the other tasks of its group: changed fields are
    ''' copied to every open task and, if the recurrence changed, dates are reassigned by position,
    ''' surplus tasks are deleted and missing ones are created.
    ''' </summary>
    Private Sub GenerujOpakovaneUlohy_Existujuca(Uloha As tUloha)
        Dim xco As AppointmentBaseCollection
        Dim NovaUloha As tUloha
        ' The dictionary maps property names to new values; when it is empty and the recurrence is
        ' unchanged there is nothing to propagate.
        Dim DictionaryZmeny As Dictionary(Of String, Object) = DajZmenenePoliaOpakovanejUlohy(Uloha)
        If DictionaryZmeny.Count = 0 AndAlso Not Uloha.PoleBoloZmenene("Opakovanie", Nothing) Then
            Return
        End If
        ' xco is filled only here and is read only under the same PoleBoloZmenene("Opakovanie")
        ' check further down.
        If Uloha.PoleBoloZmenene("Opakovanie", Nothing) Then
            Dim RiXML As String = Uloha.Opakovanie
            xco = KolekciaOpakujucichSaUloh(RiXML)
        End If
        ' Loads every task in the group, sorted by Termin ascending, so position n in the list
        ' lines up with occurrence n of the new schedule.
        Dim A As New XPCollectionSun(EditUnitOfWork, GetType(tUloha), CriteriaOperator.Parse("OpakovanaUlohaSkupina = ?", Uloha.OpakovanaUlohaSkupina))

        Dim xdsSorting As New SortingCollection()
        xdsSorting.Add(New SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        A.Sorting = xdsSorting

        ' The objects are copied into a plain list first, so that deleting tasks in the loop below
        ' does not shift the indexes being walked.
        Dim Temp As List(Of Object) = New List(Of Object)

        For n As Int32 = 0 To A.Count - 1
            Temp.Add(A.Object(n))
        Next

        For n As Int32 = 0 To Temp.Count - 1
            NovaUloha = DirectCast(Temp(n), tUloha)
            ' Completed tasks keep their values and date but still use up their position, so
            ' occurrence n is never handed to a completed task.
            If NovaUloha.Dokoncene Then Continue For

            ' SetMemberValue writes each changed field by name onto the sibling task.
            For Each kvp In DictionaryZmeny
                NovaUloha.SetMemberValue(kvp.Key, kvp.Value)
            Next
            If Uloha.PoleBoloZmenene("Opakovanie", Nothing) Then
                ' Worked example: with 3 tasks in the group and 2 new occurrences, tasks 0 and 1
                ' are re-dated and task 2 is deleted; with 4 occurrences the block after the loop
                ' adds one new copy for index 3.
                If n < xco.Count Then
                    'Úloha je ešte potrebná
                    NovaUloha.Termin = xco(n).Start
                Else
                    'Úloha už nie je potrebná
                    NovaUloha.Delete()
                End If
            End If
            NovaUloha.Save()
        Next
        ' Occurrences beyond the existing task count get new copies of the edited task, dated to
        ' their occurrence and placed into the existing group.
        If Uloha.PoleBoloZmenene("Opakovanie", Nothing) AndAlso xco.Count > Temp.Count Then
            For n As Int32 = Temp.Count To xco.Count - 1
                NovaUloha = Nothing
                NovaUloha = KopiaUlohy(Uloha)
                NovaUloha.Termin = xco(n).Start
                NovaUloha.OpakovanaUlohaSkupina = Uloha.OpakovanaUlohaSkupina
                NovaUloha.Save()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Syncs controls with the bound task: the time editors are disabled for all-day tasks, and the
    ''' rest runs only when neither the Vtz nor the Cmms flag is set and a scheduler controller
    ''' exists.
    ''' </summary>
    Public Sub UpdateForm()
        BTimeEditZaciatok.Enabled = Not EditUloha.CelyDen
        BTimeEditKoniec.Enabled = Not EditUloha.CelyDen
        If EditUloha.Vtz Or EditUloha.Cmms Then Return
        If controller Is Nothing Then Return

        ' The suspend counter is raised for the duration of the control updates, and the Finally
        ' block lowers it even if a step throws.
        SuspendUpdate()
        Try
            ' A negative reminder time is marked by appending " (-)" to the check box caption; the
            ' InStr test keeps repeated calls from appending it twice.
            If BCheckEditPripomienka.Checked And EditUloha.PripomienkaTrvanie < TimeSpan.Zero AndAlso InStr(BCheckEditPripomienka.Text, " (-)") = 0 Then
                BCheckEditPripomienka.Text = BCheckEditPripomienka.Text & " (-)"
            End If
            ' Status, label and location are taken from the scheduler controller rather than from
            ' the task fields.
            edStatus.AppointmentStatus = Appointments.Statuses.GetById(controller.StatusKey)
            edLabel.AppointmentLabel = Appointments.Labels.GetById(controller.LabelKey)

            bTextEditMiesto.Text = controller.Location

            ' Only for a new task in the form calendar mode, the stored reminder XML and
            ' recurrence XML are loaded into the controller's edited appointment copy; the
            ' recurrence is loaded only if that copy already has a RecurrenceInfo.
            If EditMod = Fw.Win.EditMod.Nova And Kalendar = eKalendar.Formular Then
                Dim AppointmentReminder As ReminderCollectionXmlPersistenceHelper = ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(controller.EditedAppointmentCopy)
                AppointmentReminder.FromXml(EditUloha.Pripomienka)

                If Not (controller.EditedAppointmentCopy.RecurrenceInfo Is Nothing) Then
                    controller.EditedAppointmentCopy.RecurrenceInfo.FromXml(EditUloha.Opakovanie)
                End If
            End If
        Finally
            ResumeUpdate()
        End Try
        ' Commits pending control values into the current item of EditCollection once the controls
        ' are updated.
        BindingContext(EditCollection).EndCurrentEdit()


    End Sub

    ''' <summary>
    ''' Nesting counter: each SuspendUpdate call must be matched by one ResumeUpdate.
    ''' </summary>
    Protected Sub SuspendUpdate()
        suspendUpdateCount = suspendUpdateCount + 1
    End Sub

    ''' <summary>
    ''' The counter never drops below zero, even when ResumeUpdate is called more often than
    ''' SuspendUpdate.
    ''' </summary>
    Protected Sub ResumeUpdate()
        If suspendUpdateCount > 0 Then
            suspendUpdateCount = suspendUpdateCount - 1
        End If
    End Sub


    Private Sub BCheckEditCelodenna_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditCelodenna.CheckedChanged
        UpdateForm()
    End Sub

    ''' <summary>
    ''' Starts a follow-up task from the current one: context values are read from the current task,
    ''' the form is moved to a new record, and those values are written back onto EditUloha.
    ''' </summary>
    Private Sub BSimpleButtonDalsiKrok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDalsiKrok.Click
        SuspendControlDrawing.ResumeDrawing(Me)
        SuspendDrawing(Me)

        ' Pending edits in the controls are pushed into the bound task before any of its values
        ' are read.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()

        Dim Aktivita As tTypAktivity = Nothing

        ' The follow-up plans the current activity's NasledujucaAktivita when one is set,
        ' otherwise the same activity again; with no activity the plan stays Nothing.
        If Not EditUloha.Aktivita Is Nothing Then
            Aktivita = IIf(Not EditUloha.Aktivita.NasledujucaAktivita Is Nothing, EditUloha.Aktivita.NasledujucaAktivita, EditUloha.Aktivita)
        End If
        Dim PopisPrvyRiadok As String = EditUloha.PopisPrvyRiadok

        ' A task without a shared task becomes its own shared task, so every follow-up in the
        ' chain points back to the first task.
        If EditUloha.SpolocnaUloha Is Nothing Then
            EditUloha.SpolocnaUloha = EditUloha
        End If

        ' These values are captured before NastavLinkTexty and BarKlikNovy run, and written onto
        ' EditUloha afterwards.
        Dim NadUloha As tUloha = EditUloha.NadUloha
        Dim SpolocnaUloha As tUloha = Nothing
        Dim Pripad As tPripad = EditUloha.Pripad
        Dim Organizacia As tOrganizacia = EditUloha.Organizacia
        Dim Prevadzka As tPrevadzka = EditUloha.Prevadzka
        Dim Zariadenie As tZariadenie = EditUloha.Zariadenie
        Dim PopisUlohy As String = EditUloha.PopisUlohy
        SpolocnaUloha = EditUloha.SpolocnaUloha

        NastavLinkTexty()
        BarKlikNovy()

        TrebaRefreshGridu = False

        EditUloha.PlanAktivita = Aktivita

        EditUloha.SpolocnaUloha = SpolocnaUloha

        EditUloha.Organizacia = Organizacia
        EditUloha.Prevadzka = Prevadzka

        EditUloha.NadUloha = NadUloha
        EditUloha.Pripad = Pripad

        EditUloha.Zariadenie = Zariadenie

        ' For Nortaria the equipment's technician and note fill in the responsible person and
        ' description, but only when the equipment has a technician.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Nortaria Then
            If Not EditUloha.Zariadenie Is Nothing AndAlso Not EditUloha.Zariadenie.Technik Is Nothing Then
                EditUloha.Zodpovedny = EditUloha.Zariadenie.Technik
                EditUloha.PopisUlohy = EditUloha.Zariadenie.PoznamkaText
            End If
            ' If the Nortaria step left the description empty, the description captured from the
            ' previous task is restored.
            If String.IsNullOrEmpty(EditUloha.PopisUlohy) Then
                EditUloha.PopisUlohy = PopisUlohy
            End If
        End If

        EditUloha.Dokoncene = False

        ' Controls are reloaded and refreshed before InitZmenaZadania, and the assignment field
        ' gets focus before drawing resumes.
        LoadInitControls()
        UpdateForm()

        InitZmenaZadania(True)

        BTextEditZadanie.Select()
        ResumeDrawing(Me)


    End Sub

    Private Sub BLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged
        ' Changing the organization re-filters the facility and equipment lookups and rebuilds the
        ' window title.
        If Systemove.IsDesignMode Then Return
        NastavLookupyPodlaOrganizacie(sender)
        SetFormText()
    End Sub


    Private Sub BLookUpEditOrganizaciaPripad_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOrganizaciaPripad.EditValueChanged
        If Systemove.IsDesignMode Then Return
        ' The case-tab lookup is handled only once it has data bindings.
        If BGridLookUpEditOrganizaciaPripad.DataBindings.Count > 0 Then
            NastavLookupyPodlaOrganizacie(sender)
            If EditUloha.Pripad IsNot Nothing Then
                ' When a case is set, the organization, facility and equipment chosen on the case
                ' tab are copied into the main task lookups.
                BGridLookUpEditOrganizacia.EditValue = BGridLookUpEditOrganizaciaPripad.EditValue
                BLookUpEditPrevadzka.EditValue = BLookUpEditPrevadzkaPripad.EditValue
                BLookUpEditZariadenie.EditValue = BLookUpEditZariadeniePripad.EditValue

            End If
            SetFormText()
        End If
    End Sub

    ''' <summary>
    ''' Builds the window title from the assignment text followed by the case, organization and
    ''' equipment names, each preceded by " • " and left out when not set; for example "Check • Case
    ''' A • Org B".
    ''' </summary>
    Private Sub SetFormText()
        Text = My.Resources.Úloha
        Text = $"{EditUloha.Zadanie}"
        If EditUloha.Pripad IsNot Nothing Then
            Text = $"{Text} • {EditUloha.Pripad.Popis}"
        End If
        If EditUloha.Organizacia IsNot Nothing Then
            Text = $"{Text} • {EditUloha.Organizacia.Nazov}"
        End If
        If EditUloha.Zariadenie IsNot Nothing Then
            Text = $"{Text} • {EditUloha.Zariadenie.Nazov}"
        End If
        ' Guid.Empty means the task is not in a series: the detach button is then disabled and the
        ' series button shows regular text instead of bold.
        If EditUloha.OpakovanaUlohaSkupina.Equals(Guid.Empty) Then
            BSimpleButtonOpakovanaUlohaOdpojit.Enabled = False
            BSimpleButtonOpakovanaUloha.Appearance.FontStyleDelta = FontStyle.Regular
        Else
            BSimpleButtonOpakovanaUlohaOdpojit.Enabled = True
            BSimpleButtonOpakovanaUloha.Appearance.FontStyleDelta = FontStyle.Bold
        End If
    End Sub

    ''' <summary>
    ''' Filters both the case-tab and the main facility and equipment lookups by the organization in
    ''' the given lookup.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie(lookup As bGridLookUpEditXno)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditPrevadzkaPripad, lookup)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditZariadeniePripad, lookup)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditPrevadzka, lookup)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditZariadenie, lookup)
    End Sub

    ''' <summary>
    ''' Saves the current task, then opens an empty task form on a fresh unit of work that commits
    ''' on its own.
    ''' </summary>
    Private Sub BSimpleButtonNovaUloha_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNovaUloha.Click
        Save(Fw.Win.SavedType.Saved)
        Dim EditParametre As New EditDetailParametre()
        EditParametre.EditObjectType = EditObject.GetType
        EditParametre.Commit = True
        EditParametre.AplikaciaWin = AplikaciaWin
        EditParametre.Uow = New UnitOfWorkEcoSun(AplikaciaData)


        EditParametre.PanelGrid = Nothing
        EditParametre.PomocnyObjekt = Nothing

        Dim frm As New EditUloha(EditParametre)

        If Not frm.EditUloha.Pripad Is Nothing Then
            ' XPO objects belong to one session, so the case and responsible person are fetched by
            ' Oid into the new form's session instead of being assigned across sessions.
            frm.EditUloha.Pripad = frm.EditObject.Session.GetObjectByKey(Of tPripad)(DirectCast(EditObject, tUloha).Pripad.Oid)

        End If
        If Not DirectCast(EditObject, tUloha).Zodpovedny Is Nothing Then
            DirectCast(frm.EditObject, tUloha).Zodpovedny = frm.EditObject.Session.GetObjectByKey(Of tUzivatel)(DirectCast(EditObject, tUloha).Zodpovedny.Oid)
        End If
        frm.Show()
    End Sub


    ''' <summary>
    ''' Saves the current task and opens a subtask form on a new unit of work, copying case,
    ''' organization, facility, equipment and responsible person from the parent.
    ''' </summary>
    Private Sub BSimpleButtonPoduloha_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPoduloha.Click
        Save(ObneDor.Fw.Win.SavedType.Saved)
        Dim EditParametre As New EditDetailParametre()
        EditParametre.EditObjectType = EditObject.GetType
        EditParametre.Commit = True
        EditParametre.AplikaciaWin = AplikaciaWin
        EditParametre.UseMyUow = True
        EditParametre.Uow = New UnitOfWorkEcoSun(AplikaciaData)


        EditParametre.PanelGrid = Nothing
        EditParametre.PomocnyObjekt = Nothing

        Dim frm As New EditUloha(EditParametre)

        ' The parent is looked up by Oid in the new unit of work; Nothing means it is not in the
        ' database yet, and a warning is shown instead of opening the form.
        Dim NadUloha As tUloha = EditParametre.Uow.GetObjectByKey(Of tUloha)(DirectCast(EditObject, tUloha).Oid)
        If Not NadUloha Is Nothing Then
            With DirectCast(frm.EditObject, tUloha)
                If Not NadUloha.Pripad Is Nothing Then
                    .Pripad = EditParametre.Uow.GetObjectByKey(Of tPripad)(NadUloha.Pripad.Oid)
                End If
                If Not NadUloha.Organizacia Is Nothing Then
                    .Organizacia = EditParametre.Uow.GetObjectByKey(Of tOrganizacia)(NadUloha.Organizacia.Oid)
                End If
                If Not NadUloha.Prevadzka Is Nothing Then
                    .Prevadzka = EditParametre.Uow.GetObjectByKey(Of tPrevadzka)(NadUloha.Prevadzka.Oid)
                End If
                If Not NadUloha.Zariadenie Is Nothing Then
                    .Zariadenie = EditParametre.Uow.GetObjectByKey(Of tZariadenie)(NadUloha.Zariadenie.Oid)
                End If
                If Not (DirectCast(EditObject, tUloha)).Zodpovedny Is Nothing Then
                    .Zodpovedny = EditParametre.Uow.GetObjectByKey(Of tUzivatel)(NadUloha.Zodpovedny.Oid)
                End If
                .NadUloha = NadUloha
            End With
            frm.Show()
        Else
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Úloha_ešte_nie_je_uložená)
        End If


    End Sub

    Private Sub UPanelGridHistoria_VisibleChanged(sender As Object, e As EventArgs)
        InitPanelsIfNotLoaded(sender)
    End Sub


    Private Sub UPanelPrilohy_VisibleChanged(sender As Object, e As EventArgs)
        InitPanelsIfNotLoaded(sender)
    End Sub


    Private Sub UPanelUcastnici_VisibleChanged(sender As Object, e As EventArgs)
        InitPanelsIfNotLoaded(sender)
    End Sub

    ''' <summary>
    ''' Lazy loading: InitPanels runs only when the panel becomes visible and has not loaded yet,
    ''' with a wait cursor shown meanwhile.
    ''' </summary>
    Private Sub InitPanelsIfNotLoaded(sender As Object)
        Dim VGroup As uPanelGrid = CType(sender, uPanelGrid)

        If VGroup.Visible Then
            If Not VGroup.PanelLoaded Then
                Dim cur As Cursor = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                InitPanels()
                Cursor.Current = cur
            End If
        End If
    End Sub

    ''' <summary>
    ''' NerobGetPropertyError is set while the tab page is switching and cleared again in
    ''' SelectedPageChanged once the switch completes.
    ''' </summary>
    Private Sub TabbedControlGroup2_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles TabbedControlGroup2.SelectedPageChanging
        EditObject.NerobGetPropertyError = True
    End Sub


    Private Sub TabbedControlGroup2_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup2.SelectedPageChanged
        EditObject.NerobGetPropertyError = False
    End Sub

    ''' <summary>
    ''' Detail lookups are bound on first display only, as guarded by BindedPodrobnosti, and the
    ''' case fields are set up if a case is attached.
    ''' </summary>
    Private Sub GroupPodrobnosti_Shown(sender As Object, e As EventArgs) Handles GroupPodrobnosti.Shown
        If Not BindedPodrobnosti Then
            Dim cur As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            BindLookUpsPodrobnosti(False)
            If EditUloha.Pripad IsNot Nothing Then
                NastavPripad(True)
            End If
            Cursor.Current = cur
        End If
    End Sub

    ''' <summary>
    ''' Same lazy binding as GroupPodrobnosti_Shown, except that the cursor is restored before the
    ''' case setup runs.
    ''' </summary>
    Private Sub GroupPripad_Shown(sender As Object, e As EventArgs) Handles GroupPripad.Shown
        If Not BindedPodrobnosti Then
            Dim cur As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            BindLookUpsPodrobnosti(False)
            Cursor.Current = cur
            If EditUloha.Pripad IsNot Nothing Then
                NastavPripad(True)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Either reminder check box enables or disables both duration editors together.
    ''' </summary>
    Private Sub BCheckEditPripomienka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPripomienka.CheckedChanged
        DurationEditPripomienka.Enabled = BCheckEditPripomienka.Checked
        DurationEditUloha.Enabled = BCheckEditPripomienka.Checked
    End Sub


    Private Sub BCheckEditPripomienkaUloha_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPripomienkaUloha.CheckedChanged
        DurationEditPripomienka.Enabled = BCheckEditPripomienkaUloha.Checked
        DurationEditUloha.Enabled = BCheckEditPripomienkaUloha.Checked
    End Sub

    Private Sub BCheckZadanie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckZadana.CheckedChanged
        DokonceneEnableDisable()
        ZadanieEnableDisable()
    End Sub

    Private Sub ZadanieEnableDisable()
        ChkDokonceneZadane()
    End Sub

    ''' <summary>
    ''' Updates the lookup's picture button from the selected activity type, skipping while the
    ''' popup is open and when the "[Not Specified]" placeholder is selected.
    ''' </summary>
    Private Sub ZmenObrazokNaLokupe(lSender As Object)
        Dim lookup As bGridLookUpEditXno = DirectCast(lSender, bGridLookUpEditXno)
        If (lookup).IsPopupOpen Then Return
        If Not IsNothing(DirectCast(lookup, bGridLookUpEdit).EditValueObject) Then
            If DirectCast(lookup, bGridLookUpEdit).EditValueObject.ToString = "[Not Specified]" Then
                Return
            End If
        End If
        ' A selected value is treated as a tTypAktivity; a value of any other type makes the
        ' DirectCast throw.
        If DataSpolFun.MaHodnotu(DirectCast(lookup, bGridLookUpEdit).EditValueObject) Then
            Dim pomas As tTypAktivity = DirectCast(DirectCast(lookup, bGridLookUpEdit).EditValueObject, tTypAktivity)
            ZmenObrazokNaLokupeNaozaj(lookup, pomas)
        End If
    End Sub

    ''' <summary>
    ''' Shows the activity type's stored image bytes on the lookup button, or the None_clip resource
    ''' when the type has no image; a Nothing type leaves the button unchanged.
    ''' </summary>
    Private Shared Sub ZmenObrazokNaLokupeNaozaj(lLookupEdit As bGridLookUpEditXno, pomas As tTypAktivity)
        If pomas IsNot Nothing Then
            If pomas.ObrazokAktivity IsNot Nothing Then

                Dim buf As Byte()
                buf = pomas.ObrazokAktivity
                Dim str As Stream = New MemoryStream()
                str.Write(buf, 0, buf.Length)
                ' The stream is rewound to position 0 after writing so Image.FromStream reads the
                ' image from its first byte.
                str.Position = 0
                Dim img As Image
                img = Image.FromStream(str)
                If img IsNot Nothing Then
                    lLookupEdit.PictureButtons.Image = img
                Else
                    lLookupEdit.PictureButtons.Image = My.Resources.None_clip
                End If
            Else
                lLookupEdit.PictureButtons.Image = My.Resources.None_clip

            End If
        End If
    End Sub

    ''' <summary>
    ''' The planned-activity image is not updated for tasks whose case is of type Udrzba.
    ''' </summary>
    Private Sub BGridLookUpPlanAktivita_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpPlanAktivita.EditValueChanged
        If Systemove.IsDesignMode Then Return
        If EditUloha.Pripad IsNot Nothing Then
            If EditUloha.Pripad.Typ = eTypPripadu.Udrzba Then
                Return
            End If
        End If
        ZmenObrazokNaLokupe(sender)

    End Sub

    Private Sub BGridLookUpAktivita_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpAktivita.EditValueChanged
        If Systemove.IsDesignMode Then Return
        ZmenObrazokNaLokupe(sender)
    End Sub

    ''' <summary>
    ''' Choosing a category clears the subcategory and restricts the subcategory list to that
    ''' category.
    ''' </summary>
    Private Sub BLookUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpPripadKategoria.EditValueChanged
        If Systemove.IsDesignMode Then Return
        AktualizujPodkategorie(BLookUpPripadPodkategoria, sender, True, podKategoriaXPCollectionSun, "Kategoria")
    End Sub


    ''' <summary>
    ''' Same as the EditValueChanged handler, except that the event itself decides through Vynulovat
    ''' whether the subcategory is cleared.
    ''' </summary>
    Private Sub BLookUpKategoria_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles BLookUpPripadKategoria.EditValueChangedVyberZGridu
        If Systemove.IsDesignMode Then Return
        AktualizujPodkategorie(BLookUpPripadPodkategoria, sender, Vynulovat, podKategoriaXPCollectionSun, "Kategoria")
    End Sub

    Private Sub ImageComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditPripadTyp.EditValueChanged
        If Systemove.IsDesignMode Then Return
        ' Only a real eTypPripadu value is written into the case's Typ; it then reloads the
        ' category list for that type.
        If Not TypeOf ImageComboBoxEditPripadTyp.EditValue Is eTypPripadu Then
            Return
        End If
        If DataSpolFun.MaHodnotu(ImageComboBoxEditPripadTyp.EditValue) Then
            EditUloha.Pripad.SetMemberValue("Typ", ImageComboBoxEditPripadTyp.EditValue)
            AktualizujKategorie(EditUloha.Pripad.Typ)

        End If
    End Sub
    ''' <summary>
    ''' Runs only for a non-DBNull category: it calls NastavKategoriePripadu, clears the subcategory
    ''' lookup when asked, then filters and reloads the subcategory collection by the category's
    ''' oid, read late-bound from the Object value.
    ''' </summary>
    Public Sub AktualizujPodkategorie(LookUp As DevExpress.XtraEditors.LookUpEdit, sender As Object, Vynulovat As Boolean, ByRef podKategoriaXPCollectionSun As XPCollectionSun, lKategoriaString As String)
        Dim Kategoria As Object = DirectCast(sender, DevExpress.XtraEditors.LookUpEdit).EditValue
        If Not IsDBNull(Kategoria) Then
            NastavKategoriePripadu()
            If Vynulovat Then
                LookUp.EditValue = DBNull.Value
            End If

            ' With lKategoriaString "Kategoria" the criteria text becomes "[Kategoria] = ?", with
            ' the category oid as its parameter.
            Dim Retazec As String = String.Format("[{0}] = ?", lKategoriaString)
            podKategoriaXPCollectionSun.Criteria = CriteriaOperator.Parse(Retazec, Kategoria.oid)
            podKategoriaXPCollectionSun.Reload()
        End If

    End Sub


    ''' <summary>
    ''' Reloads the category collection for the given case type, compared as its integer value.
    ''' </summary>
    Public Sub AktualizujKategorie(Typ As eTypPripadu)
        If Not IsDBNull(Typ) Then
            KategoriaXPCollectionSun.Criteria = CriteriaOperator.Parse("Typ=?", CInt(Typ))
            KategoriaXPCollectionSun.Reload()
            ' When no category exists for the type, the category lookup is cleared so no category
            ' from another type stays selected.
            If KategoriaXPCollectionSun.Count > 0 Then
            Else
                BLookUpPripadKategoria.EditValue = DBNull.Value
            End If
        End If
    End Sub


End Class
