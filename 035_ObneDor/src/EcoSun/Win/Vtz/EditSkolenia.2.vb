' Provides the event handlers and save logic for a training-record edit form that can be linked to
' a scheduler appointment. The scheduler side is an AppointmentFormController. It is either taken
' over from a helper object in InitPred or built on demand over an in-memory data layer when the
' calendar checkbox is ticked. UpdateForm loads the controller state into the editors. BeforeSave
' pushes the editor values back into the controller and stores the reminder and recurrence as XML
' strings on the record. If the user's setting allows it, BeforeSave then emails the participants
' and the responsible person about the training.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
''' <summary>
''' Editacia skolenia.
''' </summary>
Partial Public Class EditSkolenia
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Deklaracie a premenne "

#End Region

#Region " Vlastnosti a udalosti "

    ''' <summary>
    ''' Runs only when a repeated-training definition is actually selected. In add mode it copies
    ''' that definition's short name and name into the task fields. In every mode it narrows the
    ''' training-type lookup to the types linked to the definition.
    ''' </summary>
    Private Sub BLookUpEditXnoOpakovaneSkolenie_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXnoOpakovaneSkolenie.EditValueChanged
        If Not DataSpolFun.MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) Then Exit Sub
        Dim oOpakSkoleni As tCisDefiniciaSkolenia = CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)
        If EditMod = ObneDor.Fw.Win.EditMod.Pridat Then
            Me.ObjektEditSkolenia.OpakovaneSkolenie = oOpakSkoleni
            Me.ObjektEditSkolenia.Zadanie = oOpakSkoleni.Skratka
            Me.ObjektEditSkolenia.PopisUlohy = oOpakSkoleni.Nazov
        End If

        '' zistime, ktore druhy skoleni na to fajcia
        Dim zoDruhySkoleni As XPCollectionSun = oOpakSkoleni.DruhySkoleni
        ' Unwraps each link record to its training type, so the lookup lists the tDruhSkolenia
        ' objects themselves rather than the link objects.
        Dim zoDruhySkolDruh As New XPCollectionSun(EditUnitOfWork, GetType(tDruhSkolenia), False)
        For Each vazba As tCisDefSkoleniaDruh In zoDruhySkoleni
            zoDruhySkolDruh.Add(vazba.DruhSkolenia)
        Next
        ' When the definition has no linked types, the lookup keeps its previous binding and data
        ' source.
        If zoDruhySkolDruh IsNot Nothing AndAlso zoDruhySkolDruh.Count > 0 Then
            Me.ObjektEditSkolenia.OpakovaneSkolenie = CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)

            ' The existing binding and columns are removed first, so BindXpoLookup does not add a
            ' second binding or duplicate columns.
            BLookUpEditXnoDruhSkolenia.DataBindings.Clear()
            BLookUpEditXnoDruhSkolenia.Properties.Columns.Clear()
            BindXpoLookup(Me.BLookUpEditXnoDruhSkolenia _
                          , tDruhSkolenia.Fields.Nazov.PropertyName _
                          , zoDruhySkolDruh, tSkolenia.Fields.DruhSkolenia.PropertyName + "!" _
                          , New String() {tDruhSkolenia.Fields.Nazov.PropertyName})
        End If
    End Sub

    Private Sub BCheckEditDokoncene_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditDokoncene.CheckedChanged
        NastavDatumDokoncene(BCheckEditDokoncene.Checked)
    End Sub

    ''' <summary>
    ''' Ticking "completed" fills an empty training date with the current time and enables the date
    ''' editor. Unticking resets the date to Date.MinValue, the value treated as empty here, and
    ''' disables the editor.
    ''' </summary>
    Private Sub NastavDatumDokoncene(ByVal lNastavit As Boolean)
        If lNastavit Then
            If BDateEditDatumSkolenia.EditValue = Date.MinValue Then
                BDateEditDatumSkolenia.EditValue = Now
            End If
        Else
            BDateEditDatumSkolenia.EditValue = Date.MinValue
        End If
        BDateEditDatumSkolenia.Enabled = lNastavit
    End Sub

    ''' <summary>
    ''' Puts the reminder date a set number of days before the term. With a user setting of 3 and a
    ''' term of the 10th, pocDni becomes -3 and the reminder date becomes the 7th. A setting of 0 or
    ''' less falls back to -2.
    ''' </summary>
    Private Sub PripravPripomienku()
        '' predvyplnit pripomienku na 2 dni pred, ak nemame zadanu
        Dim pocDni As Integer = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSkoleniaPripPocDniPred
        If pocDni > 0 Then
            pocDni = pocDni * (-1)
        Else
            pocDni = -2  ''defaultne
        End If
        ' Both branches assign the same value, so after this block the reminder date always equals
        ' Termin.AddDays(pocDni), whatever was stored before.
        If ObjektEditSkolenia.PripomienkaTermin = Date.MinValue Then
            ObjektEditSkolenia.PripomienkaTermin = ObjektEditSkolenia.Termin.AddDays(pocDni)
        ElseIf ObjektEditSkolenia.PripomienkaTermin <> ObjektEditSkolenia.Termin.AddDays(pocDni) Then
            ObjektEditSkolenia.PripomienkaTermin = ObjektEditSkolenia.Termin.AddDays(pocDni)
        End If
        If ObjektEditSkolenia.Pripomienka Is Nothing Then
            ObjektEditSkolenia.Pripomienka = ObjektEditSkolenia.Zadanie
        End If
    End Sub
    ''' <summary>
    ''' Returns Neulozit only when the scheduler controller reports an unresolved conflict. In every
    ''' other case it returns Ulozit, including after the notification mails are sent.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved

        ''' kod vlozeny k pripomienkam
        If Me.controller IsNot Nothing _
        And String.IsNullOrEmpty(Me.ObjektEditSkolenia.Opakovanie) Then

            ' Stops the save before any field is changed, so a conflicting appointment leaves the
            ' record untouched.
            If Not controller.IsConflictResolved() Then
                Return ObneDor.Fw.Win.OdpovedPredSaved.Neulozit
            End If

            '' nastavime AppointmentFormController tak,aby preniesol spravne informacie do EditedAppointmentCopy
            Me.controller.Subject = Me.ObjektEditSkolenia.Zadanie
            ' The status and label come from the scheduler's status and label editors. They are
            ' read back as keys a few lines below, so these calls must come before that read-back.
            Me.controller.SetStatus(edStatus.AppointmentStatus)
            Me.controller.SetLabel(edLabel.AppointmentLabel)
            If Me.ObjektEditSkolenia.Zodpovedny IsNot Nothing Then
                Me.controller.ResourceId = Me.ObjektEditSkolenia.Zodpovedny.Oid
            End If
            Me.controller.Location = Me.BTextEditMiesto.Text
            Me.controller.Description = Me.BMemoEditPopis.Text
            Me.controller.Start = Me.ObjektEditSkolenia.Termin
            Me.controller.End = Me.ObjektEditSkolenia.TerminDo
            Me.controller.AllDay = Me.BCheckEditCelodenna.Checked
            Me.controller.HasReminder = Me.ObjektEditSkolenia.JePripomienka
            Me.controller.ReminderTimeBeforeStart = Me.ObjektEditSkolenia.PripomienkaTrvanie

            '' prenesieme do objektu tUloha
            Me.ObjektEditSkolenia.Label = CInt(Me.controller.LabelKey)
            Me.ObjektEditSkolenia.StavSchodzky = CInt(Me.controller.StatusKey)
            Me.ObjektEditSkolenia.CelyDen = Me.controller.AllDay

            '' ulozime pripomienku a opakovanie
            Dim persPripomienkaHelper = DevExpress.XtraScheduler.ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(controller.EditedAppointmentCopy)
            Dim pripomienkaXml As String = persPripomienkaHelper.ToXml()

            '' serializujeme Opakovanie, len ak je nenulove
            Dim opakovanieXml As String = String.Empty
            ' Opakovanie keeps an empty string for a non-recurring appointment. Once it holds XML,
            ' later saves skip this whole block, because the block requires Opakovanie to be
            ' empty.
            Dim recurrent As RecurrenceInfo = CType(controller.EditedAppointmentCopy.RecurrenceInfo, RecurrenceInfo)
            If recurrent IsNot Nothing Then
                Dim persOpakovanieHelper = New DevExpress.XtraScheduler.RecurrenceInfoXmlPersistenceHelper(recurrent)
                opakovanieXml = persOpakovanieHelper.ToXml()
            End If

            '' zapis do objektu tUloha
            Me.ObjektEditSkolenia.Pripomienka = pripomienkaXml
            Me.ObjektEditSkolenia.Opakovanie = opakovanieXml

        End If

#Region " dopracovane posielanie mailu o novej uloh4 "

        ' Notification mails are sent only when the current user's VTZ notification setting is on.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSkoleniaNotifikacia Then  ''obj.VTZ_Notif

            '' vsetky skolenia pre organizaciu
            ObjektEditSkolenia.Organizacia = ObjektEditSkolenia.SkoleniePreOrganizacia

            ' Mails go out for a new record, or for an existing one whose term or responsible
            ' person changed since the form was opened.
            If Me.ObjektEditSkolenia.NovyZaznam Or Me.CiNedoslokZmene Then

            '' odosli mail ucastnikom
            If Me.ObjektEditSkolenia.Ucastnici.Count > 0 Then

                Dim osobyMail() As String = Nothing
                Dim pridatPoleMail As Boolean = False, cis As Integer = 0

                ' Participants without a user, or whose user has no email, are skipped. Each
                ' address found grows the array by one slot through ReDim Preserve.
                For Each oUcastnik As tUcastnik In Me.ObjektEditSkolenia.Ucastnici

                    If Not oUcastnik.Uzivatel Is Nothing Then
                        If Not String.IsNullOrEmpty(oUcastnik.Uzivatel.Mail) Then
                            ReDim Preserve osobyMail(cis)
                            osobyMail(cis) = oUcastnik.Uzivatel.Mail.Trim
                            cis += 1
                            pridatPoleMail = True
                        End If
                    End If
                Next

                ' All participant addresses go into one message, and nothing is sent when no
                ' participant has an address.
                If pridatPoleMail Then
                    '' odosli
                    Dim textSpravaOut As String
                    Dim textSubject As String
                    ' The body is merged from the RTF template over the edit collection.
                    textSpravaOut = MailyMerge.Jeden(Me.AplikaciaData, Me.EditCollection, "MailyMerge_NovaUloha.rtf", False, False)
                    textSubject = "Nová úloha z VTZ: " & Me.ObjektEditSkolenia.Zadanie
                    ' The changes are committed before the attachment is built from EditObject, so
                    ' the attachment and the mail reflect the saved state.
                    Me.EditUnitOfWork.CommitChanges()
                    Dim fiS As System.IO.FileInfo
                    fiS = DataSpolFun.UrobSosSubor(Me.EditObject)
                    MailyEcoSun.Posli(String.Empty, osobyMail, String.Empty, textSubject, textSpravaOut, eMailyFormatTela.RTFformat, eMailySposobOdoslania.DialogNastaveniaMailu, New System.IO.FileInfo() {fiS})

                End If
            End If


            '' mail poslat aj zodpovednemu, ak je rozny od zadavatela
            If Not ZhodaZadavatelZodpovedny() Then

                ' This repeats the participant mail for the single responsible address. If that
                ' user has no email, a warning naming the login is shown instead of sending.
                If Me.ObjektEditSkolenia.Zodpovedny IsNot Nothing Then
                    If Not String.IsNullOrEmpty(Me.ObjektEditSkolenia.Zodpovedny.Mail) Then
                        '' odosli
                        Dim textSpravaOut As String
                        Dim textSubject As String
                        textSpravaOut = MailyMerge.Jeden(Me.AplikaciaData, Me.EditCollection, "MailyMerge_NovaUloha.rtf", False, False)
                        textSubject = "Nová úloha z VTZ: " & Me.ObjektEditSkolenia.Zadanie

                        Me.EditUnitOfWork.CommitChanges()
                        Dim fiS As System.IO.FileInfo
                        fiS = DataSpolFun.UrobSosSubor(Me.EditObject)
                        MailyEcoSun.Posli(Me.ObjektEditSkolenia.Zodpovedny.Mail, String.Empty, String.Empty, textSubject, textSpravaOut, eMailyFormatTela.RTFformat, eMailySposobOdoslania.DialogNastaveniaMailu, New System.IO.FileInfo() {fiS})
                    Else
                        Info.Vystraha(String.Format("Nie je definovaný e-mail pre používateľa ""{0}"".", Me.ObjektEditSkolenia.Zodpovedny.LoginMeno), "E-mail o novej úlohe nebude odoslaný.")
                    End If
                End If


            End If

            End If


        End If

#End Region


        Return ObneDor.Fw.Win.OdpovedPredSaved.Ulozit

    End Function

#End Region

#Region " Metody "

    ''' <summary>
    ''' Builds its controller lazily, once, over the calendar and resource collections of the form's
    ''' own unit of work. It then looks up the existing appointment whose Id matches the edited
    ''' object's Oid.
    ''' </summary>
    Public ReadOnly Property UpdateController() As DevExpress.XtraScheduler.UI.AppointmentFormController
        Get
            If _UpdateController Is Nothing Then
                Dim oControl As New ObneDor.Fw.Win.bSchedulerControl()
                Dim oStorage As New bSchedulerStorageUloha(Me.AplikaciaData)
                oStorage.EnableReminders = False

                Dim coll As XPCollectionSun = tUloha.GetCalendarCollection(Me.EditUnitOfWork)
                Dim ct As XPCollectionSun = tUloha.GetResourcesCollection(Me.EditUnitOfWork)

                oStorage.Appointments.DataSource = coll
                oStorage.Resources.DataSource = ct

                control.Storage = oStorage

                apt = control.Storage.Appointments.Items.Find(AddressOf FindAppointment)
                _UpdateController = New AppointmentFormController(control, apt)
            End If
            Return _UpdateController
        End Get
    End Property

#Region " scheduler "

    Private Function FindAppointment(ByVal apt As Appointment) As Boolean
        ' Treats the appointment Id as a Guid and compares it with the Oid of the object being
        ' edited.
        Return CType((CType(apt, DevExpress.XtraScheduler.Internal.Implementations.AppointmentInstance)).Id, Guid) = Me.EDP.EditObject.Oid
    End Function


    ''' <summary>
    ''' Returns False for new records. For existing ones it reports a change when the term differs
    ''' from predTermin. A change of responsible person counts only when both the old and the new
    ''' value are set, so a responsible person added or removed is not detected.
    ''' </summary>
    Private Function CiNedoslokZmene() As Boolean
        Dim vysledok As Boolean = False
        If Not Me.ObjektEditSkolenia.NovyZaznam Then
            Dim obj As tSkolenia = CType(Me.EditObject, tSkolenia)

            If Not Me.predTermin.Equals(obj.Termin) Then
                vysledok = True
            End If

            If obj.Zodpovedny IsNot Nothing And Me.predZodpovedny IsNot Nothing Then
                If Not Me.predZodpovedny.Equals(obj.Zodpovedny) Then
                    vysledok = True
                End If
            End If
        End If

        Return vysledok
    End Function
    ''' <summary>
    ''' Returns True only when both the submitter and the responsible person are set and refer to
    ''' the same persistent object. If either is missing, the result is False, which lets the
    ''' responsible-person mail branch run.
    ''' </summary>
    Private Function ZhodaZadavatelZodpovedny() As Boolean
        Dim vysledok As Boolean = False

        If Me.ObjektEditSkolenia.Zadal IsNot Nothing And Me.ObjektEditSkolenia.Zodpovedny IsNot Nothing Then
            If CType(Me.ObjektEditSkolenia.Zadal, DevExpress.Xpo.PersistentBase).Equals(CType(Me.ObjektEditSkolenia.Zodpovedny, DevExpress.Xpo.PersistentBase)) Then
                vysledok = True
            End If

        End If
        Return vysledok
    End Function

#Region " kod pre pripomienky - komentar vyssie "

    ''doplnia ovladacie prvky do layout controlu
    Private Sub CreateSchedulerControl()

        ' The storage is bound to collections from a separate application-data object of Console
        ' type. That object has an in-memory XPO store created with its schema, so the appointment
        ' edited here is not read from or written to the form's own unit of work.
        control = New ObneDor.Fw.Win.bSchedulerControl()
        Dim oStorage As New bSchedulerStorageUloha(Me.AplikaciaData)
        oStorage.EnableReminders = False

        Dim oAplikaciaData As New AplikaciaDataEcosun(eAplikaciaTyp.Console, New SpolocneAppData)

        '' vytvorime naklonovanu data vrstvu pamatovu
        Dim DL As New SimpleDataLayerSun(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
        oAplikaciaData.NastavDefaultDataLayerSun(DL)

        Dim NoveUOW As New UnitOfWorkEcoSun(oAplikaciaData)

        Dim coll As XPCollectionSun = tUloha.GetCalendarCollection(NoveUOW)
        Dim ct As XPCollectionSun = tUloha.GetResourcesCollection(NoveUOW)

        oStorage.Appointments.DataSource = coll
        oStorage.Resources.DataSource = ct

        control.Storage = oStorage

        ' A record that already has recurrence XML gets a Pattern appointment, so the recurrence
        ' can be applied to it later. Otherwise a Normal appointment is created.
        If Not String.IsNullOrEmpty(Me.ObjektEditSkolenia.Opakovanie) Then
            apt = control.Storage.CreateAppointment(AppointmentType.Pattern)
        Else
            apt = control.Storage.CreateAppointment(AppointmentType.Normal)
        End If

        controller = New AppointmentFormController(control, apt)

    End Sub

#End Region

    ''' <summary>
    ''' When the caller passed a scheduler helper, the form reuses that helper's control,
    ''' appointment and recurrence-form setting. It switches to Kalendar mode and does not build its
    ''' own control.
    ''' </summary>
    Public Overrides Sub InitPred()
        Me.SchodzkaHelper = CType(Me.EDP.PomocnyObjekt, PomocnyObjektScheduler)
        If Me.SchodzkaHelper IsNot Nothing Then
            Kalendar = eKalendar.Kalendar

            If Me.EditMod = ObneDor.Fw.Win.EditMod.Pridat Then
                CreateSchedulerControlFromHelper()
            Else
                CreateSchedulerControlFromHelper()
            End If

        End If
    End Sub

    Private Sub CreateSchedulerControlFromHelper()
        Me.control = Me.SchodzkaHelper.control
        Me.apt = Me.SchodzkaHelper.apt
        Me.openRecurrenceForm = Me.SchodzkaHelper.openRecurrenceForm
        Me.controller = New AppointmentFormController(Me.control, Me.apt)
    End Sub

    ''' <summary>
    ''' Showing the calendar group always follows the checkbox. The scheduler control is created
    ''' only on the first tick, while no control exists yet.
    ''' </summary>
    Private Sub BCheckEditKalendar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditKalendar.CheckedChanged

        NastavenieZaloziek()
        If BCheckEditKalendar.Checked Then
            If Me.control Is Nothing Then
                ActivateSchedulerControl()
            End If
        End If

    End Sub

    Private Sub NastavenieZaloziek()
        If Me.BCheckEditKalendar.Checked Then
            Me.GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.GroupKalendar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Setting Formular mode first matters, because UpdateForm loads the stored reminder and
    ''' recurrence XML only in this mode for existing records. The calls then run in order: create
    ''' the control, set up the storages, fill the form.
    ''' </summary>
    Private Sub ActivateSchedulerControl()

        Me.Kalendar = eKalendar.Formular
        ' create and initialize the scheduler control and form controller
        CreateSchedulerControl()
        InitKalendarStorages()
        UpdateForm()
    End Sub

    Public Sub UpdateForm()

        ' The time editors are disabled for an all-day training, so only dates are entered.
        Me.BTimeEditZaciatok.Enabled = Not ObjektEditSkolenia.CelyDen
        Me.BTimeEditKoniec.Enabled = Not ObjektEditSkolenia.CelyDen

        If controller IsNot Nothing Then
            SuspendUpdate()
            Try

                ' Status and label editors are matched by the controller's keys in the
                ' Appointments storage collections.
                edStatus.AppointmentStatus = Appointments.Statuses.GetById(controller.StatusKey)
                edLabel.AppointmentLabel = Appointments.Labels.GetById(controller.LabelKey)

                BTextEditMiesto.Text = controller.Location

                ' The stored XML is applied to the controller's edited copy, which is the same
                ' copy BeforeSave serializes. This keeps the round trip symmetric.
                If EditMod = ObneDor.Fw.Win.EditMod.Existujuci And Kalendar = eKalendar.Formular Then
                    Dim persPripomienkaHelper = DevExpress.XtraScheduler.ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(controller.EditedAppointmentCopy)
                    persPripomienkaHelper.FromXml(ObjektEditSkolenia.Pripomienka)

                    If controller.EditedAppointmentCopy.RecurrenceInfo IsNot Nothing Then
                        controller.EditedAppointmentCopy.RecurrenceInfo.FromXml(ObjektEditSkolenia.Opakovanie)
                    End If
                End If
            Finally
                ResumeUpdate()
            End Try

            ' Ends the pending edit on the bound collection, so editor values changed above are
            ' pushed into the bound object.
            Me.BindingContext(EditCollection).EndCurrentEdit()
        End If
        NastavenieZaloziek()

    End Sub
    ''Obdoba UIElement.SuspendLayout/ResumeLayout.
    Protected Sub SuspendUpdate()
        ' Only a nesting counter is kept here. Each SuspendUpdate is expected to be paired with a
        ' ResumeUpdate, as UpdateForm does in its Finally block.
        suspendUpdateCount += 1
    End Sub
    ''Resume from SuspendUpdate()
    Protected Sub ResumeUpdate()
        ' The counter never goes below zero, even if ResumeUpdate is called more often than
        ' SuspendUpdate.
        If suspendUpdateCount > 0 Then
            suspendUpdateCount -= 1
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Re-running UpdateForm re-enables or disables the time editors to match the all-day flag.
    ''' </summary>
    Private Sub BCheckEditCelodenna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditCelodenna.CheckedChanged
        Me.UpdateForm()
    End Sub

    ''' <summary>
    ''' The two description editors mirror each other. Whichever loses focus copies its value into
    ''' the other one.
    ''' </summary>
    Private Sub BMemoEditPopis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMemoEditPopis.LostFocus
        BMemoEditPopisSchodzky.EditValue = BMemoEditPopis.EditValue
        BMemoEditPopisSchodzky.Refresh()
    End Sub

    Private Sub BMemoEditPopisSchodzky_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMemoEditPopisSchodzky.LostFocus
        BMemoEditPopis.EditValue = BMemoEditPopisSchodzky.EditValue
        BMemoEditPopis.Refresh()
    End Sub

    ''' <summary>
    ''' Layout upgrades of the form's layout control are handed to the base form's reset logic.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

#End Region

End Class
End Namespace
