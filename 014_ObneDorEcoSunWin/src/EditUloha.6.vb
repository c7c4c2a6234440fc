' Drives the task edit form. It switches editors on or off and moves focus as the completed and
' calendar check boxes change, and it creates the scheduler control and its storage only when
' first needed. BeforeSave copies the appointment controller's values into the task (reminders,
' recurrence, label, status, all-day flag) and generates recurring tasks. It then sends e-mails
' and mobile notifications for new, changed or newly completed tasks. The snapshot fields
' predTermin, predZodpovedny and predDokoncene decide what counts as changed, and AfterSave
' reloads the calendar data.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler.Xml
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class EditUloha
    Inherits EditUlohaBase

    ''' <summary>
    ''' Editors for plan activity, assignment text, reminder and calendar follow the argument, while
    ''' dates, people and resource follow PovolenaZmenaZadania; the time editors also need the
    ''' all-day box cleared, e.g. zadane False, change allowed, all-day checked gives enabled dates
    ''' but disabled times and plan activity.
    ''' </summary>
    Private Sub InitZmenaZadania(zadane As Boolean)
        Me.BGridLookUpPlanAktivita.Enabled = zadane
        Me.BTextEditZadanie.Enabled = zadane
        Me.BDateEditTermin.Enabled = PovolenaZmenaZadania
        Me.BCheckEditPripomienkaUloha.Enabled = zadane
        Me.BCheckEditKalendar.Enabled = zadane
        Me.BLookUpEditZodpovedny.Enabled = PovolenaZmenaZadania
        Me.BLookUpEditZadal.Enabled = PovolenaZmenaZadania
        Me.BLookUpEditResource.Enabled = PovolenaZmenaZadania
        Me.BDateEditZaciatok.Enabled = PovolenaZmenaZadania
        Me.BTimeEditZaciatok.Enabled = PovolenaZmenaZadania AndAlso Not BCheckEditCelodenna.Checked
        Me.BDateEditKoniec.Enabled = PovolenaZmenaZadania
        Me.BTimeEditKoniec.Enabled = PovolenaZmenaZadania AndAlso Not BCheckEditCelodenna.Checked
    End Sub

    ''' <summary>
    ''' Updates the calendar group and focus first, then editor states, then focus again for
    ''' completion. The check with False runs only when the check with True returns True.
    ''' </summary>
    Private Sub BCheckDokoncene_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckDokoncena.CheckedChanged

        NastavenieZaloziek()

        DokonceneEnableDisable()

        If BCheckDokoncena.Checked Then
            If Me.EditUloha.Aktivita Is Nothing Then
                Me.BPictureEditAktivita.Select()
            Else
                Me.BMemoEditKomentar.Select()
            End If
        End If

        If Not OverDokoncenieUlohy(True) Then
            Exit Sub
        End If

        If Not OverDokoncenieUlohy(False) Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The calendar group is shown only while the calendar box is checked. Focus goes to the
    ''' activity lookup when a completed task has no activity, to the comment when it has one, and
    ''' otherwise ends on the plan-activity lookup after passing through the assignment text.
    ''' </summary>
    Private Sub NastavenieZaloziek()

        If BCheckEditKalendar.Checked Then
            Me.GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If BCheckDokoncena.Checked Then
            If Me.EditUloha.Aktivita Is Nothing Then
                Me.BGridLookUpAktivita.Select()
            Else
                Me.BMemoEditKomentar.Select()
            End If
        Else
            Me.BGridLookUpPlanAktivita.Select()
            Me.BTextEditZadanie.Select()
            Me.BGridLookUpPlanAktivita.Select()
        End If


    End Sub

    ''' <summary>
    ''' The scheduler control is created lazily, only the first time the box is checked while no
    ''' control exists.
    ''' </summary>
    Private Sub BCheckEditKalendar_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKalendar.CheckedChanged
        NastavenieZaloziek()

        If BCheckEditKalendar.Checked Then
            If Me.control Is Nothing Then
                ActivateSchedulerControl()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Overrides the base with no body, so no panels are set up by this form.
    ''' </summary>
    Public Overrides Sub InitPanels()


    End Sub

    Private Sub EditUloha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetFormText()
    End Sub

    ''' <summary>
    ''' Bound to Validated, so the caption is refreshed once the assignment text has been validated,
    ''' not on every change.
    ''' </summary>
    Private Sub BTextEditZadanie_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditZadanie.Validated
        SetFormText()
    End Sub

    ''' <summary>
    ''' Both collections are loaded through EditUnitOfWork, so the appointments and resources shown
    ''' in the scheduler live in the same session as the edited task.
    ''' </summary>
    Private Function GetSchedulerStorageSchodzka() As bSchedulerStorageUloha

        Dim ret As New bSchedulerStorageUloha(Me.AplikaciaData)

        Dim coll = tUloha.GetCalendarCollection(Me.EditUnitOfWork)
        Dim collRes = tUloha.GetResourcesCollection(Me.EditUnitOfWork)

        ret.Appointments.DataSource = coll
        ret.Resources.DataSource = collRes

        Return ret

    End Function

    ' Overi, ci Zadavatel = Zodpovedny
    Private Function ZhodaZadavatelZodpovedny() As Boolean

        Dim ret = False

        ' Both operands are plain null tests, so the non-short-circuit Or is harmless; a task
        ' missing either person counts as not matching.
        If Me.EditUloha.Zadal Is Nothing Or Me.EditUloha.Zodpovedny Is Nothing Then Return ret

        If EditUloha.Zadal.Equals(EditUloha.Zodpovedny) Then
            ret = True
        Else
            ret = False
        End If

        Return ret

    End Function

    ''' <summary>
    ''' Returns True only for an existing record whose Termin differs from predTermin or whose
    ''' responsible person was set or replaced; clearing the responsible person does not count, and
    ''' a new record always gives False.
    ''' </summary>
    Private Function CiNedoslokZmene() As Boolean

        Dim ret = False

        If Not Me.EditUloha.NovyZaznam Then

            Dim co As tUloha = CType(EditObject, tUloha)

            If Not predTermin.Equals(co.Termin) Then
                ret = True
            End If

            If co.Zodpovedny IsNot Nothing Then
                If predZodpovedny IsNot Nothing Then
                    If Not predZodpovedny.Equals(co.Zodpovedny) Then
                        ret = True
                    End If
                Else
                    ret = True
                End If
            End If

        End If

        Return ret

    End Function

    ''' <summary>
    ''' Subject and body come from the Nortevik template first, then the approval template for
    ''' approval cases, else the default one. Changes are committed after merging the body and
    ''' before attachments are built. When komuKopia is Nothing, an empty copy string is passed.
    ''' </summary>
    Private Sub PosliMailPriNovejUlohe(komu As String, komuKopia As String())

        Dim zapTxt As String

        If Me.EditUloha.Pripad IsNot Nothing AndAlso
           Me.EditUloha.Pripad.Organizacia IsNot Nothing Then
            zapTxt = " - " & Me.EditUloha.Pripad.Organizacia.Nazov
        Else
            zapTxt = String.Empty
        End If

        Dim pomPredmet As String
        Dim pomText As String

        If AplikaciaData.SpolocneAppData.Nortevik Then
            pomPredmet = My.Resources.Nová_úloha_z_CRM & EditUloha.Zadanie & zapTxt
            pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_NovaReklamaciaNORTEVIK.rtf", False, False)
        ElseIf EditUloha.Pripad IsNot Nothing AndAlso
            EditUloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
            pomPredmet = String.Format(My.Resources.Pro_EditSchvalovanie_PoziadavkaNaSchvalenie01, EditUloha.Zadanie, zapTxt)
            pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_PoziadavkaNaSchvalenie.rtf", False, False)
        Else
            pomPredmet = My.Resources.Nová_úloha_z_CRM & EditUloha.Zadanie & zapTxt
            pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_NovaUloha.rtf", False, False)
        End If

        EditUnitOfWork.CommitChanges()

        If AplikaciaData.SpolocneAppData.Nortevik Then

            Dim v_fi As New List(Of System.IO.FileInfo)

            ' In the Nortevik branch Pripad is dereferenced without a check, so the task must have a
            ' case here.
            For Each _Priloha As tPriloha In EditUloha.Pripad.Prilohy
                Dim pom = Fw.Win.OtvorPrilohu.PrilohaTempSubor(AplikaciaData, _Priloha, "")
                If Not pom Is Nothing Then v_fi.Add(pom)
            Next

            ' The VB bound is Count - 1, so no attachments give an empty array and three give
            ' indices 0 to 2; temp files that came back Nothing were skipped above.
            Dim prFile(v_fi.Count - 1) As System.IO.FileInfo
            v_fi.CopyTo(prFile)

            If prFile.Count > 0 Then
                If komuKopia Is Nothing Then
                    MailyEcoSun.Posli(komu, String.Empty, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, prFile)
                Else
                    MailyEcoSun.Posli(komu, komuKopia, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, prFile)
                End If
            Else
                If komuKopia Is Nothing Then
                    MailyEcoSun.Posli(komu, String.Empty, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, {})
                Else
                    MailyEcoSun.Posli(komu, komuKopia, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, {})
                End If

            End If
        Else
            ' With no case, the null-propagated comparison yields Nothing, which the If treats as
            ' false, so the task goes to the generated-file branch.
            If EditUloha.Pripad?.Typ = eTypPripadu.Servis AndAlso
        Not String.IsNullOrEmpty(EditUloha?.PredpisUloha?.PrilohaObrazok) Then

                Dim prFile(0) As System.IO.FileInfo
                prFile(0) = New System.IO.FileInfo(EditUloha.PredpisUloha.PrilohaObrazok)

                If komuKopia Is Nothing Then
                    MailyEcoSun.Posli(komu, String.Empty, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, prFile)
                Else
                    MailyEcoSun.Posli(komu, komuKopia, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, prFile)
                End If
            Else
                Dim prFile = DataSpolFun.UrobSosSubor(EditObject)

                If komuKopia Is Nothing Then
                    MailyEcoSun.Posli(komu, String.Empty, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, {prFile})
                Else
                    MailyEcoSun.Posli(komu, komuKopia, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, {prFile})
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' An empty Oid is replaced first so the notification carries the id the record will be saved
    ''' with.
    ''' </summary>
    Private Sub PosliMobilnuNotifikaciuPriUlohe(Nova As Boolean)

        If Me.EditUloha.Oid.Equals(Guid.Empty) Then Me.EditUloha.Oid = Guid.NewGuid

        Dim MobilnaAplikacia As String = String.Empty
        Dim MobilnaAplikaciaTyp As String = String.Empty
        Dim MobilnaAplikaciaUzivatel As tUzivatel = Nothing
        Dim Poslat As Boolean = False

        ' New tasks notify the responsible person with the assignment text, or the plan activity
        ' name if that is empty. Otherwise only a completed task notifies its giver, using the
        ' activity description or the activity name. Any other case sends nothing.
        If Nova Then

            Poslat = True

            MobilnaAplikacia = Me.EditUloha.Zadanie

            MobilnaAplikaciaTyp = My.Resources.Zadanie

            If String.IsNullOrEmpty(MobilnaAplikacia) Then
                If Me.EditUloha.PlanAktivita IsNot Nothing Then
                    MobilnaAplikacia = Me.EditUloha.PlanAktivita.Nazov
                End If
            End If

            MobilnaAplikaciaUzivatel = Me.EditUloha.Zodpovedny

        Else

            If Me.EditUloha.Dokoncene Then

                Poslat = True

                MobilnaAplikacia = Me.EditUloha.PopisAktivity

                If String.IsNullOrEmpty(MobilnaAplikacia) Then
                    If Me.EditUloha.Aktivita IsNot Nothing Then
                        MobilnaAplikacia = Me.EditUloha.Aktivita.Nazov
                    End If
                End If

                MobilnaAplikaciaTyp = My.Resources.Aktivita
                MobilnaAplikaciaUzivatel = Me.EditUloha.Zadal
            End If
        End If

        If Poslat Then
            DataSpolfunEcoSun.PosliMobilnuNotifikaciu(MobilnaAplikaciaUzivatel.Oid.ToString, MobilnaAplikacia, Me.EditUloha.Oid.ToString, MobilnaAplikaciaTyp, Me.EditUloha.Dokoncene, AplikaciaData)
        End If

    End Sub


    ''' <summary>
    ''' For approval cases the template follows SchvalovanieStav: approved, rejected, or else the
    ''' plain completed template. Other tasks get the completed template with no organization suffix
    ''' in the subject. A generated file is always attached and no copy address is passed.
    ''' </summary>
    Private Sub PosliMailPriDokoncenejUlohe(komu As String, komuKopia As String())

        Dim zapTxt As String

        If Me.EditUloha.Pripad IsNot Nothing AndAlso
           Me.EditUloha.Pripad.Organizacia IsNot Nothing Then
            zapTxt = " - " & Me.EditUloha.Pripad.Organizacia.Nazov
        Else
            zapTxt = String.Empty
        End If

        Dim pomPredmet As String
        Dim pomText As String

        If Me.EditUloha.Pripad IsNot Nothing AndAlso
           Me.EditUloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
            If Me.EditUloha.SchvalovanieStav = EnumStavSchvalovania.Schválené Then
                pomPredmet = String.Format(My.Resources.Pro_Schvalovanie_SchvalenaPoziadavka01, EditUloha.Zadanie, zapTxt)
                pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_SchvalenaUloha.rtf", False, False)
            ElseIf Me.EditUloha.SchvalovanieStav = EnumStavSchvalovania.Odmietnuté Then
                pomPredmet = String.Format(My.Resources.Pro_Schvalovanie_OdmietnutaPoziadavka01, EditUloha.Zadanie, zapTxt)
                pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_OdmietnutaUloha.rtf", False, False)
            Else
                pomPredmet = String.Format(My.Resources.Pro_Schvalovanie_DokoncenaPoziadavka01, EditUloha.Zadanie, zapTxt)
                pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_DokoncenaUloha.rtf", False, False)
            End If

        Else
            pomPredmet = My.Resources.Dokončená_úloha_z_CRM & EditUloha.Zadanie
            pomText = MailyMerge.Jeden(Me.AplikaciaData, EditCollection, "MailyMerge_DokoncenaUloha.rtf", False, False)
        End If

        Dim prFile = DataSpolFun.UrobSosSubor(EditObject)
        MailyEcoSun.Posli(komu, String.Empty, String.Empty, pomPredmet, pomText, eMailyFormatTela.HTML, eMailySposobOdoslania.Prostredie_PC, {prFile})

    End Sub

    ''' <summary>
    ''' Runs in order: appointment sync, recurring task generation, new or changed task mail,
    ''' completed task mail, inspection handling. Only an unresolved scheduler conflict cancels the
    ''' save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' Reads as (controller Is Nothing) = False, so the block needs an active controller and a
        ' task with no recurrence XML yet.
        If Me.controller Is Nothing = False And String.IsNullOrEmpty(EditUloha.Opakovanie) Then   ' je to schodzka

            If Not Me.controller.IsConflictResolved() Then
                Return OdpovedPredSaved.ONo_cancel
            End If

            Me.controller.Subject = EditUloha.Zadanie

            Me.controller.SetStatus(Me.edStatus.AppointmentStatus)
            Me.controller.SetLabel(Me.edLabel.AppointmentLabel)

            If SchodzkaHelper IsNot Nothing Then
                If SchodzkaHelper.control.Storage Is Nothing = False Then

                    Dim typresource = CType(SchodzkaHelper.control.Storage, bSchedulerStorage).typResource

                    If Not typresource Is Nothing Then

                        If typresource Is GetType(tUzivatel) Then

                            If EditUloha.Zodpovedny Is Nothing = False Then
                                Me.controller.ResourceId = EditUloha.Zodpovedny.Oid
                            End If

                        ElseIf typresource Is GetType(tPripad) Then
                            If EditUloha.Pripad Is Nothing = False Then
                                Me.controller.ResourceId = EditUloha.Pripad?.Oid
                            End If
                        End If
                    End If

                End If
            End If

            Me.controller.Location = Me.bTextEditMiesto.Text
            Me.controller.Description = Me.BMemoEditPopisUlohy.Text
            Me.controller.Start = EditUloha.Termin
            Me.controller.End = EditUloha.TerminDo
            Me.controller.AllDay = Me.BCheckEditCelodenna.Checked

            If EditUloha.JePripomienka Then
                Me.controller.HasReminder = True
                ' A negative stored duration is negated so the reminder offset is never negative,
                ' e.g. -00:15 gives 00:15 before start.
                If EditUloha.PripomienkaTrvanie < TimeSpan.Zero Then
                    Me.controller.ReminderTimeBeforeStart = EditUloha.PripomienkaTrvanie.Negate
                Else
                    Me.controller.ReminderTimeBeforeStart = EditUloha.PripomienkaTrvanie
                End If

            Else
                Me.controller.HasReminder = False
            End If

            ' Label and status keys are read back from the controller after SetLabel and
            ' SetStatus, so the task stores the controller's own keys.
            EditUloha.Label = Me.controller.LabelKey
            EditUloha.StavSchodzky = Me.controller.StatusKey
            EditUloha.CelyDen = Me.controller.AllDay

            ' Without RecurrenceInfo, Opakovanie becomes empty. If a recurrence exists, Opakovanie
            ' is now filled and the next block runs in this same call.
            Dim co = ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(Me.controller.EditedAppointmentCopy)
            Dim SerializedReminders As String = co.ToXml()

            Dim SerializedRecurrencia As String = String.Empty
            Dim ri = Me.controller.EditedAppointmentCopy.RecurrenceInfo

            If Not ri Is Nothing Then
                Dim rh = New RecurrenceInfoXmlPersistenceHelper(ri)
                SerializedRecurrencia = rh.ToXml()
            End If

            EditUloha.Pripomienka = SerializedReminders
            EditUloha.Opakovanie = SerializedRecurrencia

        End If

        ' An empty group Guid means the series has not been generated yet, so a new one is
        ' created; otherwise the existing group is regenerated.
        If Not Me.controller Is Nothing AndAlso Not String.IsNullOrEmpty(EditUloha.Opakovanie) Then

            If EditUloha.OpakovanaUlohaSkupina.Equals(Guid.Empty) Then
                GenerujOpakovaneUlohy_Nova(Me.EditUloha)
            Else
                GenerujOpakovaneUlohy_Existujuca(Me.EditUloha)
            End If


        End If


        If Me.AplikaciaData.Nastavenia.Uzivatel.CrmUlohyInfoEmailNova Then
            ' With Alderio on and an empty description, the new-task mail is suppressed entirely.
            Dim bAlderio = Me.AplikaciaData.SpolocneAppData.Alderio AndAlso String.IsNullOrEmpty(Me.EditUloha.PopisUlohy)
            ' A mail is sent for a new record or a changed date or responsible person.
            If (Me.EditUloha.NovyZaznam Or CiNedoslokZmene()) And Not bAlderio Then

                ' Participants without a user or a mail address are skipped. The array grows one
                ' slot per address, e.g. three participants with one missing mail give two copies.
                ' These go as copy recipients with an empty main recipient.
                If Me.EditUloha.Ucastnici.Count > 0 Then

                    Dim komu() As String = Nothing
                    Dim komuje As Boolean = False
                    Dim komuCount As Integer = 0

                    For Each ucast As tUcastnik In Me.EditUloha.Ucastnici
                        If Not ucast.Uzivatel Is Nothing Then
                            If Not String.IsNullOrEmpty(ucast.Uzivatel.Mail) Then
                                ReDim Preserve komu(komuCount)
                                komu(komuCount) = ucast.Uzivatel.Mail.Trim
                                komuCount = komuCount + 1
                                komuje = True
                            End If
                        End If
                    Next

                    If komuje Then
                        PosliMailPriNovejUlohe(String.Empty, komu)
                    End If

                End If

                ' The responsible person is mailed only when they differ from the giver or either
                ' is missing. A missing address shows a warning, but the mobile notification is
                ' still sent.
                If Not ZhodaZadavatelZodpovedny() Then

                    If Me.EditUloha.Zodpovedny IsNot Nothing Then
                        If Not String.IsNullOrEmpty(Me.EditUloha.Zodpovedny.Mail) Then
                            PosliMailPriNovejUlohe(Me.EditUloha.Zodpovedny.Mail, Nothing)
                        Else
                            Info.Vystraha(String.Format(My.Resources.Nie_je_definovaný_e_mail_pre_p, Me.EditUloha.Zodpovedny.LoginMeno), My.Resources.E_mail_o_novej_úlohe_nebude_od)
                        End If

                        PosliMobilnuNotifikaciuPriUlohe(True)

                    End If

                End If

            End If
        End If


        If Me.AplikaciaData.Nastavenia.Uzivatel.CrmUlohyInfoMailDokoncena Then

            ' Fires only on the transition to completed, when predDokoncene was False and the
            ' session still has objects to save.
            If Me.EditUloha.Dokoncene Then
                If Not predDokoncene Then
                    If Not ZhodaZadavatelZodpovedny() Then
                        If EditUloha.Session.GetObjectsToSave.Count > 0 Then
                            If Not String.IsNullOrEmpty(Me.EditUloha.Zadal.Mail) Then
                                PosliMailPriDokoncenejUlohe(Me.EditUloha.Zadal.Mail, Nothing)
                            Else
                                Info.Vystraha(String.Format(My.Resources.Nie_je_definovaný_e_mail_pre_p, Me.EditUloha.Zadal.LoginMeno), My.Resources.E_mail_o_dokončenej_úlohe_nebu)
                            End If

                            PosliMobilnuNotifikaciuPriUlohe(False)

                        End If
                    End If
                End If
            End If

        End If

        ' The exact type must be tPrehliadka; subclasses do not match this comparison. The parent
        ' grid is refreshed afterwards so it shows the recomputed inspection.
        If Me.EditObject.GetType = GetType(tPrehliadka) Then
            Dim pre = CType(Me.EditObject, tPrehliadka)
            If pre IsNot Nothing Then
                DatoveFunkcieVtz.PrehliadkaJedna(Me.EditUloha.Zariadenie, pre)
            Else
                DatoveFunkcieVtz.PrehliadkaJedna(Me.EditUloha.Zariadenie, Nothing)
            End If
            If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
        End If

        Return OdpovedPredSaved.OYes_continue
    End Function

    Private Sub EditUloha_AfterSave() Handles Me.AfterSave

        RefreshKalendarData()

    End Sub

    ''' <summary>
    ''' Returns at once when any link in the chain is Nothing, as when the scheduler was never
    ''' activated.
    ''' </summary>
    Public Sub RefreshKalendarData()
        If control?.Storage?.Appointments?.DataSource Is Nothing Then
            Return
        End If

        ' With pessimistic locking the identity map is dropped so Reload reads rows from the
        ' database instead of returning cached objects.
        If EditUnitOfWork.PesimistickeZamykanie Then
            CType(CType(control.Storage.Appointments.DataSource, XPCollection).Session, Global.DevExpress.Xpo.Session).DropIdentityMap()
        End If

        CType(control.Storage.Appointments.DataSource, XPCollection).Reload()

    End Sub

    Private Sub BSimpleButtonOpakovanaUloha_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpakovanaUloha.Click
        OnRecurrenceButton()
    End Sub

    Private Sub OnRecurrenceButton()

        ShowRecurrenceForm()

    End Sub

    ''' <summary>
    ''' Exits without showing anything when recurrence is unsupported. The edited copy is captured
    ''' before PrepareToRecurrenceEdit so the reference check at the end can tell whether the
    ''' controller replaced it.
    ''' </summary>
    Private Sub ShowRecurrenceForm()

        If Me.control Is Nothing Then ActivateSchedulerControl()

        If Me.control.SupportsRecurrence = False Then Exit Sub

        Dim editedAppointmentCopy As DevExpress.XtraScheduler.Appointment = Me.controller.EditedAppointmentCopy
        Dim sourceAppointment As DevExpress.XtraScheduler.Appointment = Me.controller.PrepareToRecurrenceEdit()

        ' Without stored recurrence, the start becomes the next full hour, e.g. 14:37 gives 15:00.
        ' The recurrence starts at midnight of the day after Termin's date. Otherwise the stored
        ' XML is loaded, and BeginUpdate and EndUpdate batch either set of changes.
        If String.IsNullOrEmpty(Me.EditUloha.Opakovanie) Then

            sourceAppointment.BeginUpdate()

            sourceAppointment.Start = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0).AddHours(1)
            sourceAppointment.RecurrenceInfo.Start = New DateTime(Me.EditUloha.Termin.Year, Me.EditUloha.Termin.Month, Me.EditUloha.Termin.Day).AddDays(1)

            sourceAppointment.EndUpdate()
        Else
            sourceAppointment.BeginUpdate()
            sourceAppointment.RecurrenceInfo.FromXml(Me.EditUloha.Opakovanie)
            sourceAppointment.EndUpdate()
        End If
        Dim form As AppointmentRecurrenceForm = New AppointmentRecurrenceForm(sourceAppointment, control.OptionsView.FirstDayOfWeek, Me.controller)

        form.LookAndFeel.ParentLookAndFeel = Me.LookAndFeel.ParentLookAndFeel
        Dim result As DialogResult = form.ShowDialog(Me)
        form.Dispose()
        ' Abort removes the recurrence from the controller. OK applies it, keeps the previous XML
        ' in OpakovaniePovodne and stores the new XML on the task.
        If result = DialogResult.Abort Then
            controller.RemoveRecurrence()
        ElseIf result = DialogResult.OK Then
            controller.ApplyRecurrence(sourceAppointment)

            OpakovaniePovodne = EditUloha.Opakovanie

            Me.EditUloha.Opakovanie = sourceAppointment.RecurrenceInfo.ToXml

            If Not editedAppointmentCopy Is controller.EditedAppointmentCopy Then
                UpdateForm()
            End If
        End If

    End Sub

End Class
