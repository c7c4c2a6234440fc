' Edits a task record (tUloha) together with its DevExpress Scheduler counterpart: the recurrence
' dialog writes its rule back to the task as XML, and that XML is expanded into occurrences to
' create or update the sibling tasks that share one group Guid. ShowRecurrenceForm stores the
' rule; GenerujOpakovaneUlohy_Nova and GenerujOpakovaneUlohy_Existujuca turn it into saved copies
' through KolekciaOpakujucichSaUloh and KopiaUlohy. UpdateForm syncs controls from the task and
' the scheduler controller inside a SuspendUpdate/ResumeUpdate pair. Other handlers build the
' window title, start follow-up, new or child tasks, and enable controls from the task state.
' Option Compare Text makes every string equality test here case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler.Xml

Partial Class EditUlohaN
    Inherits ObneDor.EcoSun.Win.EditUlohaBase

    Private Sub ShowRecurrenceForm()
        ' The scheduler control is created lazily, so it must exist before its recurrence support
        ' and controller are used.
        If control Is Nothing Then
            ActivateSchedulerControl()
        End If

        If Not control.SupportsRecurrence Then
            Return
        End If

        ' The edited copy is captured before the dialog so that afterwards we can tell whether the
        ' controller swapped in a different copy.
        Dim apt As Appointment = controller.EditedAppointmentCopy
        Dim RecurrentApt As Appointment = Controller.PrepareToRecurrenceEdit()

        ' With no stored rule, defaults are used: the appointment starts at the next full hour
        ' (14:37 gives 15:00) and the rule starts at midnight on the day after Termin.
        If String.IsNullOrEmpty(EditUloha.Opakovanie) Then
            ' BeginUpdate/EndUpdate batch the changes so the appointment raises one change
            ' notification instead of one per property.
            RecurrentApt.BeginUpdate()
            RecurrentApt.Start = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0).AddHours(1)
            RecurrentApt.RecurrenceInfo.Start = New Date(EditUloha.Termin.Year, EditUloha.Termin.Month, EditUloha.Termin.Day).AddDays(1)
            RecurrentApt.EndUpdate()
        Else
            RecurrentApt.BeginUpdate()
            RecurrentApt.RecurrenceInfo.FromXml(EditUloha.Opakovanie)
            RecurrentApt.EndUpdate()
        End If

        Dim form As AppointmentRecurrenceForm = New AppointmentRecurrenceForm(RecurrentApt, control.OptionsView.FirstDayOfWeek, controller)
        form.LookAndFeel.ParentLookAndFeel = LookAndFeel.ParentLookAndFeel

        Dim result As DialogResult = form.ShowDialog(Me)
        form.Dispose()

        ' Abort removes the recurrence from the controller, OK applies and stores it, and any
        ' other result (e.g. Cancel) leaves the task unchanged.
        If result = System.Windows.Forms.DialogResult.Abort Then
            controller.RemoveRecurrence()
        Else
            If result = System.Windows.Forms.DialogResult.OK Then
                controller.ApplyRecurrence(RecurrentApt)
                ' The previous XML is kept in OpakovaniePovodne before the task takes the new
                ' rule, so the earlier value remains available.
                OpakovaniePovodne = EditUloha.Opakovanie
                EditUloha.Opakovanie = RecurrentApt.RecurrenceInfo.ToXml()
                ' The form is refreshed only when the controller now holds a different edited copy
                ' than the one captured before the dialog.
                If Not controller.EditedAppointmentCopy Is apt Then
                    UpdateForm()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expands recurrence XML into its occurrences. A pattern appointment is built from the rule's
    ''' Start and End, and occurrences are calculated over that span.
    ''' </summary>
    Private Function KolekciaOpakujucichSaUloh(ByVal RiXML As String) As AppointmentBaseCollection
        Dim RI As RecurrenceInfo = New RecurrenceInfo

        RI.FromXml(RiXML)
        Dim apt As Appointment = Me.control.Storage.CreateAppointment(AppointmentType.Pattern, RI.Start, RI.End)
        Dim calc As OccurrenceCalculator = OccurrenceCalculator.CreateInstance(RI)
        ' The end is extended by one hour so an occurrence starting exactly at RI.End still falls
        ' inside the interval.
        Dim interval As New TimeInterval(RI.Start, RI.End + New TimeSpan(1, 0, 0))
        Dim result As AppointmentBaseCollection = calc.CalcOccurrences(interval, apt)

        Return result
    End Function

    ''' <summary>
    ''' Creates the task copies for a task that has just been given a rule. Every copy and the
    ''' original share one new group Guid.
    ''' </summary>
    Private Sub GenerujOpakovaneUlohy_Nova(ByVal Uloha As ObneDor.EcoSun.Data.tUloha)
        Dim cnt As Integer = 1
        Dim OpakovanaUlohaSkupina As Guid = Guid.NewGuid
        Dim tmpUloha As ObneDor.EcoSun.Data.tUloha

        Dim intervals As AppointmentBaseCollection = KolekciaOpakujucichSaUloh(Uloha.Opakovanie)

        ' cnt starts at 1, so occurrence 0 is skipped and the original task stands for it. With 5
        ' occurrences, copies are made for indexes 1 to 4.
        While cnt < intervals.Count
            tmpUloha = Nothing
            tmpUloha = KopiaUlohy(Uloha)
            tmpUloha.Termin = intervals(cnt).Start
            ' Copies always start as not completed, whatever state the original had.
            tmpUloha.Dokoncene = False
            tmpUloha.OpakovanaUlohaSkupina = OpakovanaUlohaSkupina
            tmpUloha.Save()
            cnt += 1
        End While

        ' cnt starts at 1 and only grows, so the original joins the group even when the rule
        ' produced no extra occurrences.
        If cnt > 0 Then
            Uloha.OpakovanaUlohaSkupina = OpakovanaUlohaSkupina
        End If
    End Sub

    ''' <summary>
    ''' Copies the task within EditUnitOfWork (the same unit of work is both source and target), so
    ''' the copy is saved along with the edited task.
    ''' </summary>
    Private Function KopiaUlohy(ByVal Uloha As ObneDor.EcoSun.Data.tUloha) As ObneDor.EcoSun.Data.tUloha
        Dim copyXPO As Fw.Data.CopyXPOHelper = New Fw.Data.CopyXPOHelper(EditUnitOfWork, EditUnitOfWork)
        Dim tmpUloha As ObneDor.EcoSun.Data.tUloha
        tmpUloha = copyXPO.Copy(Of ObneDor.EcoSun.Data.tUloha)(Uloha)

        copyXPO = Nothing

        Return tmpUloha
    End Function

    ''' <summary>
    ''' Pushes changes to an already grouped task onto the other group members. Changed fields are
    ''' copied to each member; if the rule changed, members are re-dated or trimmed, and new members
    ''' are added.
    ''' </summary>
    Private Sub GenerujOpakovaneUlohy_Existujuca(ByVal Uloha As ObneDor.EcoSun.Data.tUloha)
        Dim Uloha_Kolekcia As Fw.Data.XPCollectionSun
        Dim OpakovaneUlohy As ArrayList
        Dim SortCol As SortingCollection
        Dim Opakujuce_Sa_Uloh As AppointmentBaseCollection
        Dim U As ObneDor.EcoSun.Data.tUloha
        Dim BZmenene As Boolean
        Dim Dict_ZmenenePolia As Dictionary(Of String, Object)
        Dim tmpUloha As ObneDor.EcoSun.Data.tUloha

        BZmenene = Uloha.PoleBoloZmenene("Opakovanie", Nothing)
        Dict_ZmenenePolia = DajZmenenePoliaOpakovanejUlohy(Uloha)
        ' Nothing is done when neither the rule nor any propagated field has changed.
        If Dict_ZmenenePolia.Count = 0 AndAlso Not BZmenene Then Return

        Opakujuce_Sa_Uloh = KolekciaOpakujucichSaUloh(Uloha.Opakovanie)

        ' Members are loaded by group Guid and sorted by Termin ascending, so list position i maps
        ' onto occurrence i of the new rule.
        Uloha_Kolekcia = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUloha), CriteriaOperator.Parse("OpakovanaUlohaSkupina = ?", Uloha.OpakovanaUlohaSkupina))
        SortCol = New SortingCollection
        SortCol.Add(New SortProperty(ObneDor.EcoSun.Data.tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        Uloha_Kolekcia.Sorting = SortCol

        OpakovaneUlohy = New ArrayList

        For i = 0 To Uloha_Kolekcia.Count - 1
            OpakovaneUlohy.Add(Uloha_Kolekcia(i))
        Next

        For i = 0 To OpakovaneUlohy.Count - 1
            U = OpakovaneUlohy(i)
            ' Completed members are left untouched but still use up their index, so later members
            ' keep their positions relative to the occurrence list.
            If U.Dokoncene Then Continue For
            For Each Pole In Dict_ZmenenePolia
                U.SetMemberValue(Pole.Key, Pole.Value)
            Next
            ' Only when the rule changed: with 5 members and 3 occurrences, members 0 to 2 get new
            ' dates and members 3 and 4 are deleted.
            If BZmenene Then
                If i < Opakujuce_Sa_Uloh.Count Then
                    U.Termin = Opakujuce_Sa_Uloh(i).Start
                Else
                    U.Delete()
                End If
            End If
            U.Save()
        Next

        If BZmenene Then
            ' If the new rule yields more occurrences than there are members, copies of the task
            ' fill the extra slots; with 5 members and 7 occurrences, indexes 5 and 6 are created.
            If Opakujuce_Sa_Uloh.Count > OpakovaneUlohy.Count Then
                'musim pridat
                tmpUloha = Nothing
                For Index = OpakovaneUlohy.Count To Opakujuce_Sa_Uloh.Count - 1
                    tmpUloha = Nothing
                    tmpUloha = KopiaUlohy(Uloha)
                    tmpUloha.Termin = Opakujuce_Sa_Uloh(Index).Start
                    tmpUloha.OpakovanaUlohaSkupina = Uloha.OpakovanaUlohaSkupina
                    tmpUloha.Save()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Syncs the controls with the task and the scheduler controller. The time editors are disabled
    ''' for all-day tasks, and tasks flagged Vtz skip the controller part.
    ''' </summary>
    Public Sub UpdateForm()
        BTimeEditZaciatok.Enabled = Not EditUloha.CelyDen
        BTimeEditKoniec.Enabled = Not EditUloha.CelyDen
        ZmenDokladBarButton()
        If EditUloha.Vtz Then Return
        If Not controller Is Nothing Then
            ' The suspend counter is raised while controls are set and lowered in Finally, so an
            ' exception cannot leave it raised.
            SuspendUpdate()
            Try
                If (BCheckEditPripomienka.Checked And EditUloha.PripomienkaTrvanie < TimeSpan.Zero) Then
                    BCheckEditPripomienka.Text = BCheckEditPripomienka.Text & " (-)"
                End If
                edStatus.AppointmentStatus = Appointments.Statuses.GetById(controller.StatusKey)
                edLabel.AppointmentLabel = Appointments.Labels.GetById(controller.LabelKey)

                bTextEditMiesto.Text = controller.Location
                ' Only when inserting from the form calendar are reminders and recurrence loaded
                ' from the task's stored XML into the edited appointment copy.
                If (EditMod = Fw.Win.EditMod.Insert And Kalendar = eKalendar.Formular) Then
                    Dim helper As ReminderCollectionXmlPersistenceHelper = ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(controller.EditedAppointmentCopy)
                    helper.FromXml(EditUloha.Pripomienka)

                    If (Not controller.EditedAppointmentCopy.RecurrenceInfo Is Nothing) Then
                        controller.EditedAppointmentCopy.RecurrenceInfo.FromXml(EditUloha.Opakovanie)
                    End If
                End If
            Finally
                ResumeUpdate()
            End Try

            ' EndCurrentEdit commits pending control values to the bound task, so the task matches
            ' what the form now shows.
            BindingContext(EditCollection).EndCurrentEdit()
        End If
    End Sub

    ''' <summary>
    ''' The document button is hidden when there is no document or its number is empty. Otherwise
    ''' its caption is a type prefix plus the number.
    ''' </summary>
    Private Sub ZmenDokladBarButton()
        Dim Text As String = String.Empty

        If EditUloha.Doklad Is Nothing Or EditUloha.CisloDokladu.IsEmpty Then
            BarButtonItemOtvorDoklad.Visibility = BarItemVisibility.Never
        Else
            ' The type tests run in sequence, so the last matching type sets the prefix. An
            ' unmatched type leaves the prefix empty and the caption starts with a space.
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladVE Then Text = "FV"
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladPE Then Text = "FD"
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladODPFV Then Text = "OD"
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladOVPFD Then Text = "OV"
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladCP Then Text = "CP"
            If TypeOf EditUloha.Doklad Is ObneDor.EcoSun.Data.tDokladCD Then Text = "CD"

            BarButtonItemOtvorDoklad.Caption = $"{Text} {EditUloha.CisloDokladu}"
        End If
    End Sub

    ''' <summary>
    ''' A nesting counter: each SuspendUpdate needs a matching ResumeUpdate.
    ''' </summary>
    Protected Sub SuspendUpdate()
        suspendUpdateCount += 1
    End Sub

    Protected Sub ResumeUpdate()
        ' The counter never drops below zero, even if ResumeUpdate is called more times than
        ' SuspendUpdate.
        If suspendUpdateCount > 0 Then
            suspendUpdateCount -= 1
        End If
    End Sub

    Private Sub BCheckEditCelodenna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditCelodenna.CheckedChanged
        ' Controls are refreshed on every change, even before the form is Loaded. The time rewrite
        ' below happens only after load.
        UpdateForm()
        If Loaded Then
            If Not BCheckEditCelodenna.Checked Then
                If AplikaciaData.SpolocneAppData.Zaldera Then
                    If EditUloha.Termin <> Date.MinValue AndAlso EditUloha.TerminDo <> Date.MinValue Then
                        Dim presnyDatum As TimeSpan = New TimeSpan(0, 0, 0)
                        Dim posledenDatum As TimeSpan = New TimeSpan(23, 59, 59)
                        ' Under the Zaldera setting, leaving all-day mode turns a 00:00:00 to
                        ' 23:59:59 span into 07:00 to 07:30 on the same dates, which gives a short
                        ' default slot.
                        If EditUloha.Termin.TimeOfDay = presnyDatum Then
                            If EditUloha.TerminDo.TimeOfDay = posledenDatum Then
                                'ak sme prepinali z celodennej s view VTZ tak chcem z ulohy rovno vytvorit VTZ
                                EditUloha.Termin = New Date(EditUloha.Termin.Year, EditUloha.Termin.Month, EditUloha.Termin.Day, 7, 0, 0)
                                EditUloha.TerminDo = New Date(EditUloha.TerminDo.Year, EditUloha.TerminDo.Month, EditUloha.TerminDo.Day, 7, 30, 0)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a follow-up task. Context from the current task is captured first and re-applied
    ''' after NastavLinkTexty and BarKlikNovy, so it carries over to whatever EditUloha is
    ''' afterwards.
    ''' </summary>
    Private Sub BSimpleButtonDalsiKrok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonDalsiKrok.Click
        BolDalsiKrok = True
        Fw.Win.SuspendControlDrawing.ResumeDrawing(Me)
        SuspendDrawing(Me)

        ' Pending edits are committed first, so the captured values include what the user just
        ' typed.
        Me.BindingContext(EditCollection).EndCurrentEdit()

        Dim UlohaPlanAktivita As ObneDor.EcoSun.Data.tTypAktivity = Nothing
        ' The plan activity is the current activity's follow-up activity when one is set,
        ' otherwise the activity itself.
        If Not EditUloha.Aktivita Is Nothing Then UlohaPlanAktivita = IIf(Not EditUloha.Aktivita.NasledujucaAktivita Is Nothing, EditUloha.Aktivita.NasledujucaAktivita, EditUloha.Aktivita)
        Dim PopisUlohy As String = EditUloha.PopisPrvyRiadok
        ' A task with no SpolocnaUloha becomes its own shared task, so every follow-up in the
        ' chain points to the first task.
        If EditUloha.SpolocnaUloha Is Nothing Then EditUloha.SpolocnaUloha = EditUloha
        Dim NadUloha As ObneDor.EcoSun.Data.tUloha = EditUloha.NadUloha
        Dim SpolocnaUloha As ObneDor.EcoSun.Data.tUloha = Nothing
        Dim Pripad As ObneDor.EcoSun.Data.tPripad = EditUloha.Pripad
        Dim Organizacia As ObneDor.EcoSun.Data.tOrganizacia = EditUloha.Organizacia
        Dim Prevadzka As ObneDor.EcoSun.Data.tPrevadzka = EditUloha.Prevadzka
        Dim Zariadenie As ObneDor.EcoSun.Data.tZariadenie = EditUloha.Zariadenie
        Dim PopisUlohyUzivatel As String = EditUloha.PopisUlohy
        SpolocnaUloha = EditUloha.SpolocnaUloha

        NastavLinkTexty()
        BarKlikNovy()
        TrebaRefreshGridu = False

        EditUloha.PlanAktivita = UlohaPlanAktivita
        EditUloha.SpolocnaUloha = SpolocnaUloha
        EditUloha.Organizacia = Organizacia
        EditUloha.Prevadzka = Prevadzka
        EditUloha.NadUloha = NadUloha
        EditUloha.Pripad = Pripad
        EditUloha.Zariadenie = Zariadenie

        ' Under the Nortaria setting, the device's technician becomes responsible and the device
        ' note becomes the description. If that leaves the description empty, the user's earlier
        ' text is restored.
        If DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppDataEcoSun.Nortaria Then
            If EditUloha.Zariadenie IsNot Nothing Then
                If EditUloha.Zariadenie.Technik IsNot Nothing Then
                    EditUloha.Zodpovedny = EditUloha.Zariadenie.Technik
                    EditUloha.PopisUlohy = EditUloha.Zariadenie.PoznamkaText
                End If
            End If
            If String.IsNullOrEmpty(EditUloha.PopisUlohy) Then EditUloha.PopisUlohy = PopisUlohyUzivatel
        End If

        EditUloha.Dokoncene = False
        LoadInitControls()
        UpdateForm()
        InitZmenaZadania(True)
        BTextEditZadanie.Select()
        ResumeDrawing(Me)
        ' BolDalsiKrok is true only while this step runs.
        BolDalsiKrok = False
    End Sub

    Private Sub BLookUpEditOrganizacia_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged
        If Not Fw.Base.Systemove.IsDesignMode Then
            NastavLookupyPodlaOrganizacie(sender)
            SetFormText()
        End If
    End Sub

    ''' <summary>
    ''' Builds the title from Zadanie, then appends the case, organization and device, each only if
    ''' present and each separated by a bullet.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = ml_string(909, My.Resources.Úloha)
        Me.Text = String.Format("{0}", EditUloha.Zadanie)
        If Not EditUloha.Pripad Is Nothing Then Me.Text = String.Format("{0} • {1}", Me.Text, EditUloha.Pripad.Popis)
        If Not EditUloha.Organizacia Is Nothing Then Me.Text = String.Format("{0} • {1}", Me.Text, EditUloha.Organizacia.Nazov)
        If Not EditUloha.Zariadenie Is Nothing Then Me.Text = String.Format("{0} • {1}", Me.Text, EditUloha.Zariadenie.Nazov)
        ' An empty group Guid means the task is not part of a recurrence group. Detaching is then
        ' disabled and the recurrence button loses its bold style.
        If EditUloha.OpakovanaUlohaSkupina.Equals(Guid.Empty) Then
            BSimpleButtonOpakovanaUlohaOdpojit.Enabled = False
            BSimpleButtonOpakovanaUloha.Appearance.FontStyleDelta = System.Drawing.FontStyle.Regular
        Else
            BSimpleButtonOpakovanaUlohaOdpojit.Enabled = True
            BSimpleButtonOpakovanaUloha.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        End If
    End Sub

    ''' <summary>
    ''' The site lookup is always filtered by the chosen organization. The device lookups are
    ''' filtered only when the global setting does not turn that off.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie(ByVal lookup As Fw.Win.bGridLookUpEditXno)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditPrevadzka, lookup)
        If Not DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.UlohaNefiltrovatZariadenia Then
            SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditZariadenie, lookup)
            SpolFunES.NastavFilterPodlaOrganizacie(BCheckedComboBoxEditDalsieZariadenia, lookup)
        End If
    End Sub

    Private Sub BSimpleButtonNovaUloha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonNovaUloha.Click
        ' The current task is saved first. The new form then gets its own unit of work, so related
        ' objects are fetched again by Oid in that session before being assigned.
        Save(Fw.Win.SavedType.Save)
        Dim par As New Fw.Win.EditDetailParametre
        par.EditObjectType = EditObject.GetType
        par.Commit = True
        par.AplikaciaWin = AplikaciaWin
        par.Uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        par.PanelGrid = Nothing
        par.PomocnyObjekt = Nothing
        Dim frm As New EditUlohaN(par)
        If Not DirectCast(frm.EditObject, Data.tUloha).Pripad Is Nothing Then frm.EditUloha.Pripad = frm.EditObject.Session.GetObjectByKey(Of Data.tPripad)(DirectCast(EditObject, Data.tUloha).Pripad.Oid)
        CType(frm.EditObject, Data.tUloha).Zodpovedny = frm.EditObject.Session.GetObjectByKey(Of Fw.Data.tUzivatel)(DirectCast(EditObject, Data.tUloha).Zodpovedny.Oid)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens a child task in a new unit of work after saving the current one, with NadUloha set to
    ''' the current task.
    ''' </summary>
    Private Sub BSimpleButtonPoduloha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPoduloha.Click
        Save(Fw.Win.SavedType.Save)
        Dim par As New Fw.Win.EditDetailParametre
        par.EditObjectType = EditObject.GetType
        par.Commit = True
        par.AplikaciaWin = AplikaciaWin
        par.UseMyUow = True
        par.Uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        par.PanelGrid = Nothing
        par.PomocnyObjekt = Nothing
        Dim frm As New EditUlohaN(par)

        ' The parent is read again by Oid through the new unit of work. If it is not found, the
        ' task is not yet stored, a warning appears, and the new form is never shown.
        Dim PovodnaUloha As ObneDor.EcoSun.Data.tUloha = par.Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tUloha)(DirectCast(EditObject, ObneDor.EcoSun.Data.tUloha).Oid)

        If PovodnaUloha Is Nothing Then
            Fw.Win.Info.Vystraha(ml_string(2256, "Úloha ešte nie je uložená!"))
            Return
        End If

        With CType(frm.EditObject, ObneDor.EcoSun.Data.tUloha)
            If Not PovodnaUloha.Pripad Is Nothing Then .Pripad = par.Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tPripad)(PovodnaUloha.Pripad.Oid)
            If Not PovodnaUloha.Organizacia Is Nothing Then .Organizacia = par.Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacia)(PovodnaUloha.Organizacia.Oid)
            If Not PovodnaUloha.Prevadzka Is Nothing Then .Prevadzka = par.Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tPrevadzka)(PovodnaUloha.Prevadzka.Oid)
            If Not PovodnaUloha.Zariadenie Is Nothing Then .Zariadenie = par.Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tZariadenie)(PovodnaUloha.Zariadenie.Oid)
            If Not DirectCast(EditObject, ObneDor.EcoSun.Data.tUloha).Zodpovedny Is Nothing Then .Zodpovedny = par.Uow.GetObjectByKey(Of Fw.Data.tUzivatel)(PovodnaUloha.Zodpovedny.Oid)
            .NadUloha = PovodnaUloha
        End With

        frm.Show()
    End Sub

    Private Sub TabbedControlGroup2_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles TabbedControlGroup2.SelectedPageChanging
        ' NerobGetPropertyError is true only between SelectedPageChanging and SelectedPageChanged.
        EditObject.NerobGetPropertyError = True
    End Sub

    Private Sub TabbedControlGroup2_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup2.SelectedPageChanged
        EditObject.NerobGetPropertyError = False
    End Sub

    Private Sub GroupPodrobnosti_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupPodrobnosti.Shown
        ' The detail lookups are bound lazily the first time the group is shown after load, under
        ' a wait cursor that is put back afterwards.
        If Not Loaded Then Return
        If Not BindedPodrobnosti Then
            Dim Cursor As System.Windows.Forms.Cursor = Windows.Forms.Cursor.Current
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            BindLookUpsPodrobnosti(False)

            If Not EditUloha.Pripad Is Nothing Then NastavPripad(True)
            Windows.Forms.Cursor.Current = Cursor
        End If
    End Sub

    Private Sub BCheckEditPripomienka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditPripomienka.CheckedChanged
        ' Both reminder checkboxes drive the same two duration editors, so whichever checkbox
        ' changed last decides whether they are enabled.
        DurationEditPripomienka.Enabled = BCheckEditPripomienka.Checked
        DurationEditUloha.Enabled = BCheckEditPripomienka.Checked
    End Sub

    Private Sub BCheckEditPripomienkaUloha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditPripomienkaUloha.CheckedChanged
        DurationEditPripomienka.Enabled = BCheckEditPripomienkaUloha.Checked
        DurationEditUloha.Enabled = BCheckEditPripomienkaUloha.Checked
    End Sub

    Private Sub BCheckZadanie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckZadana.CheckedChanged
        DokonceneEnableDisable()
        ZadanieEnableDisable()
    End Sub

    Private Sub ZadanieEnableDisable()
        ChkDokonceneZadane()
    End Sub

    Private Sub ZmenObrazokNaLookupe(ByVal lSender As Object)
        Dim lookup As Fw.Win.bGridLookUpEditXno = lSender
        ' Nothing changes while the dropdown is open or while the placeholder item is selected;
        ' the placeholder test is case-insensitive under Option Compare Text.
        If lookup.IsPopupOpen Then Return

        'ak je selectnuty text [not specified] ktory sa daju do grid lookupu vlozit
        If Not IsNothing(lookup.EditValueObject) AndAlso lookup.EditValueObject.ToString = "[Not Specified]" Then Return

        ' Only a real value is cast to tTypAktivity and used to change the lookup's image.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(lookup.EditValueObject) Then
            Dim TypAktivity As Data.tTypAktivity = lookup.EditValueObject

            SpolFunES.ZmenObrazokNaLokupeNaozaj(lookup, TypAktivity)
        End If
    End Sub

    Private Sub BGridLookUpPlanAktivita_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpPlanAktivita.EditValueChanged
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Tasks whose case is of type VedlajsieNaklady keep the lookup image unchanged.
            If Not EditUloha.Pripad Is Nothing Then
                If EditUloha.Pripad.Typ = Data.eTypPripadu.VedlajsieNaklady Then Return
            End If
            ZmenObrazokNaLookupe(sender)
        End If
    End Sub

    Private Sub BGridLookUpAktivita_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpAktivita.EditValueChanged
        If Not Fw.Base.Systemove.IsDesignMode Then ZmenObrazokNaLookupe(sender)
    End Sub


    ''' <summary>
    ''' With a case assigned, the case fields are enabled and the organization and site are locked.
    ''' The next-step button and case-done checkbox also require the task to be completed.
    ''' </summary>
    Private Sub NastavPripad(ByVal JePripad As Boolean)
        BCalcEditPripadPercenta.Enabled = JePripad
        BCheckPripadDokonceny.Enabled = JePripad And EditUloha.Dokoncene
        BLookUpPripadStav.Enabled = JePripad
        BGridLookUpEditOrganizacia.Enabled = Not JePripad
        BLookUpEditPrevadzka.Enabled = Not JePripad
        BSimpleButtonDalsiKrok.Enabled = JePripad And EditUloha.Dokoncene
        layPripradStav.ContentVisible = JePripad
        layPripradPercenta.ContentVisible = JePripad
        layPripradDokonceny.ContentVisible = JePripad
        NastavViditelnostGrup(JePripad)
    End Sub

    ''' <summary>
    ''' Both groups are made visible whatever JePripad is.
    ''' </summary>
    Private Sub NastavViditelnostGrup(ByVal JePripad As Boolean)
        GroupPripadStav.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        GroupPriradeniaUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub

    Public Sub PridajSendMessageButton()
        ' ForceInitialize makes sure the bar's links exist before a link is inserted at index 3.
        ' That link then starts a new group, drawn with a separator before it.
        BarManagerEdit.ForceInitialize()
        barButtonSendMessage.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Link = BarHlavny.ItemLinks.Insert(3, barButtonSendMessage)
        Link.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Standard
        BarHlavny.ItemLinks(3).BeginGroup = True
    End Sub
End Class
