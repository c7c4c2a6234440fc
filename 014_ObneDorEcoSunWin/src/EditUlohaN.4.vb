' Drives the task/activity edit form: the initial control setup, which fields are enabled for the
' completed and assigned states and the user's rights, moving the scheduler appointment's data
' into the task before a save, and the follow-up work after a save. LoadInitControls binds
' lookups, picks tabs and, when a task is added from the calendar, takes its start and end from
' SchodzkaHelper.apt. Both check-box handlers rerun NastavenieZaloziek and DokonceneEnableDisable.
' DokonceneEnableDisable sets PovolenaZmenaZadania before InitZmenaZadania reads it. BeforeSave
' copies the controller's subject, times, reminders and recurrence XML into EditUloha and then
' generates the recurring tasks; AfterSave reloads the calendar data and may export it.
Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler.Xml
Imports DevExpress.XtraScheduler.UI

Partial Public Class EditUlohaN
    Inherits EditUlohaBase

    ''' <summary>
    ''' Order matters here: lookups are bound before NastavPripad, and tabs and focus are set before
    ''' DokonceneEnableDisable reads the check boxes. Dokoncit acts once: it is reset to False after
    ''' it switches to the task tab and ticks the completed box, so a later call does not repeat
    ''' that.
    ''' </summary>
    Public Sub LoadInitControls()
        If (EditUloha.NadUloha IsNot Nothing) Then
            Dim ulohaOrig = EditUloha.NadUloha
            ' For a subtask, the assigned check box caption shows the parent task's LogString
            ' through a formatted resource string.
            BCheckZadana.Text = String.Format(My.Resources.Pro_EditUlohaN_ZadaniePodulohyKUlohe0, ulohaOrig.LogString)
        End If
        If Not BindedPodrobnosti Then
            ' Binding runs only when at least one listed lookup is visible and still has no
            ' DataSource, and only if the detail lookups are not already bound.
            If TrebaBind(BGridLookUpEditOrganizacia) Or
               TrebaBind(BGridLookUpEditOrganizacia) Or
               TrebaBind(BLookUpEditPrevadzka) Or
               TrebaBind(BLookUpEditZariadenie) Then
                BindLookUpsPodrobnosti(False)
                ' The case is applied only after the lookups have data sources, and only when the
                ' task has a case.
                If EditUloha.Pripad IsNot Nothing Then NastavPripad(True)
            End If
        End If

        NastavenieZaloziek()

        ' In calendar mode the calendar tab becomes the selected page of its tabbed group.
        If Kalendar = eKalendar.Kalendar Then
            GroupKalendar.ParentTabbedGroup.SelectedTabPage = GroupKalendar
        End If

        DokonceneEnableDisable()

        InitKalendar()

        If Dokoncit Then
            GroupUloha.ParentTabbedGroup.SelectedTabPage = GroupUloha
            BCheckDokoncena.Checked = True
            Dokoncit = False
        End If

        NastavViditelnostGrup(Me.EditUloha.Pripad IsNot Nothing)
        ' For Pravnik or Welnedor, the case and organization captions are reworded through
        ' DajTextPravnik.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            LayoutControlPripadObrazok.Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlPripadObrazok.Text, EcoSun.Data.Konstanty.STR_Spis)
            LayoutControlItem53.Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem53.Text, EcoSun.Data.Konstanty.STR_Klient)
        End If

        ' These defaults apply only when a new task is added from calendar mode, and they are
        ' taken from the scheduler appointment in SchodzkaHelper.apt.
        If Kalendar = eKalendar.Kalendar And Me.EditMod = EditMod.Pridavanie Then
            If AplikaciaData.SpolocneAppData.Zaldera Then
                ' For Zaldera the all-day box always starts unchecked, even if the appointment is
                ' all-day.
                BCheckEditCelodenna.EditValue = False
            Else
                BCheckEditCelodenna.EditValue = SchodzkaHelper.apt.AllDay
            End If
            ' Example for an all-day appointment on day D: Zaldera gives D 07:00 to D 07:30.
            ' Otherwise Termin is the appointment start. If the appointment is SameDay, TerminDo
            ' is 23:59:59 on its end day. If it ends at midnight of D+2, TerminDo becomes D+1
            ' 23:59:59, one day before the end date.
            If SchodzkaHelper.apt.AllDay Then
                If AplikaciaData.SpolocneAppData.Zaldera Then
                    Me.EditUloha.Termin = New DateTime(SchodzkaHelper.apt.Start.Year, SchodzkaHelper.apt.Start.Month, SchodzkaHelper.apt.Start.Day, 7, 0, 0)
                    Me.EditUloha.TerminDo = Me.EditUloha.Termin.AddMinutes(30)
                Else
                    Me.EditUloha.Termin = SchodzkaHelper.apt.Start
                    If SchodzkaHelper.apt.SameDay Then
                        Me.EditUloha.TerminDo = New DateTime(SchodzkaHelper.apt.End.Year, SchodzkaHelper.apt.End.Month, SchodzkaHelper.apt.End.Day, 23, 59, 59)
                    Else
                        Dim dat = New DateTime(SchodzkaHelper.apt.End.Year, SchodzkaHelper.apt.End.Month, SchodzkaHelper.apt.End.Day, 23, 59, 59)
                        dat = dat.AddDays(-1)
                        Me.EditUloha.TerminDo = dat
                    End If
                End If
            End If

            If AplikaciaData.SpolocneAppData.Obvofen Then
                Try
                    ' For Obvofen the scheduler ResourceId is used as a tKategoriaAktivity key.
                    ' Any exception during the lookup leaves Kategoria1 as it was.
                    Me.EditUloha.Kategoria1 =
                     EditUnitOfWork.GetObjectByKey(Of tKategoriaAktivity)(SchodzkaHelper.apt.ResourceId)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for a lookup that is visible and has no DataSource. Hidden lookups are
    ''' never reported as needing binding.
    ''' </summary>
    Public Function TrebaBind(lookup As DevExpress.XtraEditors.LookUpEditBase) As Boolean
        If lookup.Visible And lookup.Properties.DataSource Is Nothing Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The layout-upgrade event is passed to the shared LayoutUpgradeReset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Sets captions and group visibility for the four combinations of Uloha and Dokoncene. Only a
    ''' completed non-task hides the assignment group, uses activity-only captions and changes the
    ''' form header. The caption image is reset first so that the other three branches show the task
    ''' image.
    ''' </summary>
    Private Sub ChkDokonceneZadane()
        Dim dok = EditUloha.Dokoncene
        Dim uloha = EditUloha.Uloha

        GroupUloha.CaptionImage = My.Resources.BO_Task

        If uloha And dok Then
            GroupAktivita.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            GroupZadanieUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckDokoncena.Text = ml_string(2246, "Aktivita (Dokončenie úlohy)")
            GroupUloha.Text = ml_string(1007, "Úloha / Aktivita")
        ElseIf Not uloha And dok Then
            GroupAktivita.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            GroupZadanieUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BCheckDokoncena.Text = ml_string(59, "Aktivita")
            GroupUloha.Text = ml_string(2247, "Aktivita")
            GroupUloha.CaptionImage = My.Resources.document_text_ok
            BarStaticItemNadpis.Caption = ml_string(2247, "Aktivita")
        ElseIf uloha And Not dok Then
            GroupAktivita.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            GroupZadanieUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckDokoncena.Text = ml_string(2246, "Aktivita (Dokončenie úlohy)")
            GroupUloha.Text = ml_string(1007, "Úloha / Aktivita")
        ElseIf Not uloha And Not dok Then
            GroupAktivita.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            GroupZadanieUlohy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckDokoncena.Text = ml_string(2246, "Aktivita (Dokončenie úlohy)")
            GroupUloha.Text = ml_string(1007, "Úloha / Aktivita")
        End If
        ' The next-step button needs a completed record, and the case-completed box also needs a
        ' case.
        BSimpleButtonDalsiKrok.Enabled = EditUloha.Dokoncene
        BCheckPripadDokonceny.Enabled = EditUloha.Dokoncene And EditUloha.Pripad IsNot Nothing
    End Sub

    ''' <summary>
    ''' Ticking or clearing the completed box refreshes tabs, focus and enablement, then runs
    ''' OverDokoncenieUlohy with True and then with False. The second check runs only if the first
    ''' returns True.
    ''' </summary>
    Private Sub BCheckDokoncene_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckDokoncena.CheckedChanged
        NastavenieZaloziek()
        DokonceneEnableDisable()
        If BCheckDokoncena.Checked Then
            If Me.EditUloha.Aktivita Is Nothing Then
            Else
                BMemoEditKomentar.Select()
            End If
        End If

        If Not (OverDokoncenieUlohy(True)) Then Exit Sub
        If Not (OverDokoncenieUlohy(False)) Then Exit Sub
    End Sub

    ''' <summary>
    ''' PovolenaZmenaZadania is True when the current user is the one who assigned the task, or the
    ''' case creator, or the person responsible for the case. Administrators and users with the
    ''' CRM_PovolitZmenuUlohy right always get True.
    ''' </summary>
    Private Sub DokonceneEnableDisable()
        Dim dokoncena = BCheckDokoncena.Checked
        Dim zadana = BCheckZadana.Checked
        Try
            ' Or does not short-circuit, so a missing Zadal throws here before anything is
            ' assigned. The empty Catch then keeps the previous PovolenaZmenaZadania and also
            ' skips the administrator and right checks.
            PovolenaZmenaZadania = (AplikaciaData.AktualnyUzivatel.Oid.Equals(Me.EditUloha.Zadal.Oid)) Or _
                      (Not IsNothing(Me.EditUloha.Pripad) AndAlso Not IsNothing(Me.EditUloha.Pripad.Vytvoril) AndAlso AplikaciaData.AktualnyUzivatel.Oid.Equals(Me.EditUloha.Pripad.Vytvoril.Oid)) Or _
                      (Not IsNothing(Me.EditUloha.Pripad) AndAlso Not IsNothing(Me.EditUloha.Pripad.Zodpovedny) AndAlso AplikaciaData.AktualnyUzivatel.Oid.Equals(Me.EditUloha.Pripad.Zodpovedny.Oid))

            If AplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel = eTypUzivatel.Administrator Then PovolenaZmenaZadania = True
            If AplikaciaData.AktualnyUzivatel.Pristup("CRM_PovolitZmenuUlohy") = ePristup.Yes Then PovolenaZmenaZadania = True
        Catch ex As Exception
        End Try

        ' Captions first, then the assignment fields, which use the rights flag computed just
        ' above.
        ChkDokonceneZadane()

        InitZmenaZadania(zadana)

        ' The activity, performer, date and trip fields are enabled and shown only while the
        ' completed box is ticked.
        BGridLookUpAktivita.Enabled = dokoncena
        layAktivita.ContentVisible = dokoncena
        BLookUpVykonal.Enabled = dokoncena
        layVykonal.ContentVisible = dokoncena
        BDateEditZmenene.Enabled = dokoncena
        layDatum.ContentVisible = dokoncena
        ' For Welnedor the comment stays editable and visible whatever the completed state. For
        ' Evtevo the same holds for the duration fields.
        If AplikaciaData.SpolocneAppData.Welnedor Then
            BMemoEditKomentar.Enabled = True
        Else
            BMemoEditKomentar.Enabled = dokoncena
            layPopis.ContentVisible = dokoncena
        End If
        If AplikaciaData.SpolocneAppData.Evtevo Then
            BCalcEditTrvanie.Enabled = True
            BTimeSpanEditTrvanie.Enabled = True
        Else
            BCalcEditTrvanie.Enabled = dokoncena
            BTimeSpanEditTrvanie.Enabled = dokoncena

        End If
        BCalcEditCesta.Enabled = dokoncena
    End Sub

    ''' <summary>
    ''' The content fields follow the assigned state, while dates, people and resource follow
    ''' PovolenaZmenaZadania. The time editors are also disabled for all-day tasks.
    ''' </summary>
    Private Sub InitZmenaZadania(zadane As Boolean)
        BGridLookUpPlanAktivita.Enabled = zadane
        BTextEditZadanie.Enabled = zadane
        BDateEditTermin.Enabled = PovolenaZmenaZadania
        BCheckEditPripomienkaUloha.Enabled = zadane
        BCheckEditKalendar.Enabled = zadane
        BLookUpEditZodpovedny.Enabled = PovolenaZmenaZadania
        BLookUpEditZadal.Enabled = PovolenaZmenaZadania
        BLookUpEditResource.Enabled = PovolenaZmenaZadania
        BDateEditZaciatok.Enabled = PovolenaZmenaZadania
        BTimeEditZaciatok.Enabled = PovolenaZmenaZadania AndAlso Not BCheckEditCelodenna.Checked
        BDateEditKoniec.Enabled = PovolenaZmenaZadania
        BTimeEditKoniec.Enabled = PovolenaZmenaZadania AndAlso Not BCheckEditCelodenna.Checked
    End Sub


    ''' <summary>
    ''' The calendar group is shown only while the calendar box is ticked. Focus goes to the
    ''' activity lookup when a completed record has no activity yet, to the comment when it has one,
    ''' and otherwise ends on the planned-activity lookup.
    ''' </summary>
    Private Sub NastavenieZaloziek()
        If BCheckEditKalendar.Checked Then
            GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        If BCheckDokoncena.Checked Then
            If Me.EditUloha.Aktivita Is Nothing Then
                BGridLookUpAktivita.Select()
            Else
                BMemoEditKomentar.Select()
            End If
        Else
            BGridLookUpPlanAktivita.Select()
            BTextEditZadanie.Select()
            BGridLookUpPlanAktivita.Select()
        End If
    End Sub

    ''' <summary>
    ''' The scheduler control is created lazily, on the first tick while control is Nothing, and
    ''' never again after that.
    ''' </summary>
    Private Sub BCheckEditKalendar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKalendar.CheckedChanged
        NastavenieZaloziek()
        If BCheckEditKalendar.Checked Then
            If control Is Nothing Then
                ActivateSchedulerControl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The override is empty, so no panels are initialized by this form.
    ''' </summary>
    Public Overrides Sub InitPanels()
    End Sub

    Private Sub EditUloha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetFormText()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on Validated, so the form caption updates when the
    ''' editor loses focus after validation and not on every keystroke.
    ''' </summary>
    Private Sub BTextEditZadanie_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditZadanie.Validated
        SetFormText()
    End Sub

    ''' <summary>
    ''' Returns NeukladaťPoukH to cancel the save. Otherwise it returns UložPoukAkNjeChyba after
    ''' syncing the scheduler data and generating any recurrence.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        ' For Nortaria, completing without a next step asks for confirmation. Answering no cancels
        ' the save.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Nortaria Then
            If EditUloha.Dokoncene And Not BolDalsiKrok Then
                Dim dialg = Info.Yn(My.Resources.Pro_EditUlohaN_UlohaByNemalaBytDokoncenaBezDalsiehoKroku, _
                                    My.Resources.Pro_EditUlohaN_UlozitUlohuAjBezDalsiehoKroku)
                If Not dialg Then
                    Return OdpovedPredSaved.NeukladaťPoukH
                End If
            End If
        End If

        ' The controller's data is copied only when no recurrence XML is stored yet. An unresolved
        ' scheduling conflict cancels the save.
        If controller IsNot Nothing And String.IsNullOrEmpty(EditUloha.Opakovanie) Then
            If Not controller.IsConflictResolved() Then
                Return OdpovedPredSaved.NeukladaťPoukH
            End If
            controller.Subject = EditUloha.Zadanie
            If (edStatus.AppointmentStatus IsNot Nothing) Then
                controller.SetStatus(edStatus.AppointmentStatus)
            End If
            If (edLabel.AppointmentLabel IsNot Nothing) Then
                controller.SetLabel(edLabel.AppointmentLabel)
            End If

            ' ResourceId follows the storage's resource type: a user resource takes the
            ' responsible person's Oid and a case resource takes the case Oid. Any other type
            ' leaves ResourceId unchanged.
            If SchodzkaHelper IsNot Nothing AndAlso SchodzkaHelper.control.Storage IsNot Nothing Then
                Dim prevResource = DirectCast(SchodzkaHelper.control.Storage, bSchedulerStorage).typResource
                If prevResource IsNot Nothing Then
                    If prevResource Is GetType(tUzivatel) Then
                        If EditUloha.Zodpovedny IsNot Nothing Then controller.ResourceId = EditUloha.Zodpovedny.Oid

                    ElseIf prevResource Is GetType(tPripad) Then
                        If EditUloha.Pripad IsNot Nothing Then controller.ResourceId = EditUloha.Pripad?.Oid
                    End If

                End If
            End If

            controller.Location = bTextEditMiesto.Text
            controller.Description = BMemoEditPopisUlohy.Text
            controller.Start = EditUloha.Termin
            controller.End = EditUloha.TerminDo
            controller.AllDay = BCheckEditCelodenna.Checked


            If EditUloha.JePripomienka Then
                controller.HasReminder = True
                ' The sign of the reminder duration is ignored: both -15 and +15 minutes give a
                ' reminder 15 minutes before the start.
                If EditUloha.PripomienkaTrvanie < TimeSpan.Zero Then
                    controller.ReminderTimeBeforeStart = EditUloha.PripomienkaTrvanie.Negate
                Else
                    controller.ReminderTimeBeforeStart = EditUloha.PripomienkaTrvanie
                End If
            Else
                controller.HasReminder = False
            End If

            ' Label, status and all-day are read back from the controller, so values chosen in the
            ' scheduler editors are stored on the task.
            EditUloha.Label = CInt(controller.LabelKey)
            EditUloha.StavSchodzky = CInt(controller.StatusKey)
            EditUloha.CelyDen = controller.AllDay

            ' Reminders and recurrence are serialized to XML from the edited appointment copy.
            ' With no RecurrenceInfo, Opakovanie becomes an empty string.
            Dim helper As ReminderCollectionXmlPersistenceHelper = ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(controller.EditedAppointmentCopy)
            Dim pripomienki As String = helper.ToXml()

            Dim opakovania As String = String.Empty
            Dim ri = controller.EditedAppointmentCopy.RecurrenceInfo
            If ri IsNot Nothing Then
                Dim pomocne As New RecurrenceInfoXmlPersistenceHelper(ri)
                opakovania = pomocne.ToXml()
            End If

            EditUloha.Pripomienka = pripomienki
            EditUloha.Opakovanie = opakovania

        End If

        ' Because Opakovanie may have just been filled above, a new recurrence is expanded in the
        ' same save. An empty group Guid starts a new series; any other group regenerates the
        ' existing family.
        If controller IsNot Nothing AndAlso Not String.IsNullOrEmpty(EditUloha.Opakovanie) Then
            ' Ulozenie aktuálneho opakovania na vytvorenie podloh
            If EditUloha.OpakovanaUlohaSkupina.Equals(Guid.Empty) Then
                GenerujOpakovaneUlohy_Nova(EditUloha)
            Else
                ' Upravujeme existujucu opakovanú úlohu - uložime celu rodinu
                GenerujOpakovaneUlohy_Existujuca(EditUloha)
            End If

        End If
        ' The type must match tPrehliadka exactly, so subclasses are skipped. After the inspection
        ' is processed, the parent panel's grid is refreshed.
        If EditObject.GetType Is GetType(tPrehliadka) Then
            Dim ep = CType(EditObject, tPrehliadka)
            If ep IsNot Nothing Then
                DatoveFunkcieVtz.PrehliadkaJedna(EditUloha.Zariadenie, ep)
            Else
                DatoveFunkcieVtz.PrehliadkaJedna(EditUloha.Zariadenie, Nothing)
            End If
            If ParentPanel IsNot Nothing Then ParentPanel.RefreshGrid()
        End If
        Return OdpovedPredSaved.UložPoukAkNjeChyba
    End Function

    ''' <summary>
    ''' A pending mail-notification error is shown once and then cleared, so it is not reported
    ''' again after a later save.
    ''' </summary>
    Private Sub EditUloha_AfterSave() Handles Me.AfterSave
        If Me.EditUloha.NotifikaciaMailSprava.IsNotEmpty Then
            Info.Vystraha(My.Resources.Pro_EditUlohaN_EMailovaNotifikaciaUlohyNebolaOdoslana, Me.EditUloha.NotifikaciaMailSprava)
            Me.EditUloha.NotifikaciaMailSprava = String.Empty
        End If

        ' If the refresh fails with a task-type change error, an open frmKalendarSchodzky has its
        ' data source reinitialized and the refresh is tried once more. With no such form open,
        ' the user is told to reopen the calendar.
        Dim refr As New Action(AddressOf RefreshKalendarData)
        Try
            refr()
        Catch ex As InvalidOperationException When uPanelKalendar.JeChybaZmenyTypuUlohy(ex)
            Dim frm = Application.OpenForms.Cast(Of Object).Where(Function(f) TypeOf f Is frmKalendarSchodzky).FirstOrDefault
            If frm Is Nothing Then
                Info.Zakaz(My.Resources.Pro_EditUlohaN_NiektoZmenilDatabazovyTypUlohyZatvorteAOtvorteKalendar)
            Else
                DirectCast(frm, frmKalendarSchodzky).UPanelKalendar1.DataSourceReinicializacia()
                refr()
            End If
        End Try

        ' Template tasks are created after completion before the final refresh, so new records
        ' appear in the reloaded calendar.
        SpolFunES.VytvorPodlaSablonyPoDokonceni(EditUloha, Me.Commit)
        RefreshKalendarData()
        ' Kontrola, či treba exportovať do outlooku
        If AplikaciaData.AktualnyUzivatel.KalendarAutomatickyExport Then
            If EditUloha.Kalendar Then
                ExportujDoOutlooku()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the scheduler storage through OutlookSynchronizacia to the user's configured
    ''' calendar, or to the first entry of KalendarCesty when none is set. If initialization fails,
    ''' it returns without exporting. Exceptions are only written to debug output, so the save flow
    ''' is never interrupted.
    ''' </summary>
    Private Sub ExportujDoOutlooku()
        Try
            ' Vytvor a inicializuj synchronizačnú triedu
            Application.DoEvents()
            Dim sync As New OutlookSynchronizacia(control.Storage, AplikaciaWin)

            ' Získaj outlook kalendár z nastavenia aktuálneho užívateľa
            Dim outlookKalendar As String = AplikaciaData.AktualnyUzivatel.OutlookKalendar

            ' Ak nie je nastavený, použi prvý dostupný kalendár
            If String.IsNullOrEmpty(outlookKalendar) Then
                outlookKalendar = OutlookSynchronizacia.KalendarCesty(0)
            End If

            ' Inicializuj synchronizačnú triedu s vybraným kalendárom
            If Not sync.Inicializacia(outlookKalendar) Then
                Return
            End If

            ' exportuj údaje z kalendára do Outlook kalendára
            sync.Export()
        Catch ex As Exception
            ' Zaznamenaj chybu, ale neprerušuj pracovný tok
            System.Diagnostics.Debug.WriteLine("Chyba pri exporte do Outlooku: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the control, storage, appointments or data source is missing. Under
    ''' pessimistic locking, the identity map is dropped before the reload so that cached objects
    ''' are fetched again instead of reused.
    ''' </summary>
    Public Sub RefreshKalendarData()
        If control?.Storage?.Appointments?.DataSource Is Nothing Then Exit Sub
        Try
            If DirectCast(CType(DirectCast(control.Storage.Appointments, PersistentObjectStorage(Of Appointment)).DataSource, XPCollection).Session, UnitOfWorkSun).PesimistickeZamykanie Then
                CType(DirectCast(control.Storage.Appointments, PersistentObjectStorage(Of Appointment)).DataSource, XPCollection).Session.DropIdentityMap()
            End If
            CType(DirectCast(control.Storage.Appointments, PersistentObjectStorage(Of Appointment)).DataSource, XPCollection).Reload()
        Catch ex As InvalidOperationException
            ' An InvalidOperationException is logged and swallowed here, and the caller continues.
            GlobalDataError.WriteErrorLog(ex, AplikaciaData)
        End Try
    End Sub

    ''' <summary>
    ''' The recurrence button opens the recurrence editor through OnRecurrenceButton.
    ''' </summary>
    Private Sub BSimpleButtonOpakovanaUloha_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpakovanaUloha.Click
        OnRecurrenceButton()
    End Sub

    Private Sub OnRecurrenceButton()
        ShowRecurrenceForm()
    End Sub

End Class
