' Edits a planning calendar whose day records appear as all-day appointments in a scheduler, for
' the application's current year only. The constructor binds the calendar's editors and points the
' scheduler storage at an XPO collection of that year's day records, and Load builds the
' label-colour list and the subject-to-shift map that later appointment code relies on. Users draw
' reference shifts by hand. GenerujSmenyKalendara then repeats that pattern up to the year end,
' and VlozSviatky rebuilds holidays from tSviatok on a deferred timer tick. Shift appointments
' carry their kind and hours as subject text ("Kind, Počet hodín: N"), while holidays are marked
' by a non-empty Description and are kept out of editing and pattern copying.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class EditPlanovaciKalendar

    ''' <summary>
    ''' Day records of this calendar whose OdDatum falls in the application year; it is the
    ''' storage's appointment source, so adding or removing appointments goes through it.
    ''' </summary>
    Public XPCollectionDni As XPCollectionSun
    ''' <summary>
    ''' Resource source for the scheduler, filtered to the current user's Oid.
    ''' </summary>
    Public XPCollectionDniResources As XPCollectionSun
    Public WithEvents BSchedulerStoragePlanKalendar1 As bSchedulerStoragePlanKalendar
    Private WithEvents AppointmentLabelEdit1 As AppointmentLabelEdit
    Private WithEvents BDateNavigator1 As bDateNavigator
    Private WithEvents AppForm As EditPlanKalAppointment
    ''' <summary>
    ''' Label keys indexed by enumDruhSmeny value, filled with four user colour settings on Load.
    ''' Kind -1 is mapped to label 0 elsewhere and holidays use label 1, so neither value indexes
    ''' this list.
    ''' </summary>
    Public ListOfLabelColor As New List(Of Integer)
    ''' <summary>
    ''' Turns appointment subject text back into a shift kind. Keys are enum names with underscores
    ''' replaced by spaces, matching how subjects are written, so lookups of any other text throw.
    ''' </summary>
    Public SmenaToInt As New Dictionary(Of String, Integer)
    Public control As New SchedulerControl
    ''' <summary>
    ''' Re-entrancy guard for BSchedulerControl1_VisibleIntervalChanged, which changes the
    ''' LimitInterval it reacts to.
    ''' </summary>
    Private lVisibleIntervalChanging As Boolean = False
    ''' <summary>
    ''' One-millisecond timer used by VlozSviatky so holiday generation runs on a later message-loop
    ''' tick instead of inside the caller.
    ''' </summary>
    Private ReadTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' When True, OnReadTimerTick replaces existing holidays without asking first.
    ''' </summary>
    Public NepytajSaNaSviatky As Boolean = False
    Public Sub New()
        InitializeComponent()

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Call InitializeComponent()

        Call InitProperties()
        ' The form starts fully transparent; OnReadTimerTick is the place in this class that sets
        ' Opacity back to 1.
        Me.Opacity = 0
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditPopis, "PopisKalendara")
        Me.BindXpoCheckEdit(BCheckEditNepretrzitaPracDoba, "NepretrzitaPrevadzka")
        Me.BindXpoTextEdit(BDateEditOd, "RefSmenaOd")
        Me.BindXpoTextEdit(BDateEditDo, "RefSmenaDo")
        Me.BindXpoTextEdit(BTimeEditZaciatokRanna, "ZaciatokRanna")
        ' Mask "t" limits each time editor to the short time pattern, so only the shift start time
        ' is edited.
        CType(BTimeEditZaciatokRanna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokPoobedna, "ZaciatokPoobedna")
        CType(BTimeEditZaciatokPoobedna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokNocna, "ZaciatokNocna")
        CType(BTimeEditZaciatokNocna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokDenna, "ZaciatokDenna")
        CType(BTimeEditZaciatokDenna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokPrestRanna, "ZaciatokPrestRanna")
        CType(BTimeEditZaciatokPrestRanna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokPrestPoobedna, "ZaciatokPrestPoobedna")
        CType(BTimeEditZaciatokPrestPoobedna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokPrestNocna, "ZaciatokPrestNocna")
        CType(BTimeEditZaciatokPrestNocna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"
        Me.BindXpoTextEdit(BTimeEditZaciatokPrestDenna, "ZaciatokPrestDenna")
        CType(BTimeEditZaciatokPrestDenna.Properties, RepositoryItemTimeEdit).Mask.EditMask = "t"

        Me.BindXpoTextEdit(BCalcEditPocetDniCyklu, "PocetDniCyklu")
        Call Me.InitPanels()
        ' The storage is created here, before any data source is attached, so everything below
        ' that uses BSchedulerStoragePlanKalendar1 depends on this order.
        BSchedulerStoragePlanKalendar1 = New bSchedulerStoragePlanKalendar(CType(CType(AplikaciaWin, AplikaciaWinEcoSun), AplikaciaWinEcoSun).AplikaciaData)
        AppointmentLabelEdit1 = New AppointmentLabelEdit
        AppointmentLabelEdit1.Storage = BSchedulerStoragePlanKalendar1
        AplikaciaWin = CType(CType(AplikaciaWin, AplikaciaWinEcoSun), AplikaciaWinEcoSun)

        AplikaciaData = AplikaciaWin.AplikaciaData
        Me.LayNew.oAplikaciaData = Me.AplikaciaData
        Me.UPanelKalendar1.NechcemNacitavatPohlady = True
        Me.UPanelKalendar1.SpravcaRozlozeni = Nothing
        Me.UPanelKalendar1.oAplikacia = Me.AplikaciaWin
        Me.UPanelKalendar1.NazovPracovnehoPrvku = Me.UPanelKalendar1.Name
        Me.UPanelKalendar1.oAplikaciaData = Me.AplikaciaWin.AplikaciaData
        Me.UPanelKalendar1.oAplikaciaWin = Me.AplikaciaWin
        ' The filter spans [1 Jan of year Y, 1 Jan of Y+1), so with application year Y only days
        ' starting in Y are loaded, and a day starting on 31 Dec of Y is still included.
        XPCollectionDni = New XPCollectionSun(CType(Me.EditObject.Session, UnitOfWorkSun), GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And OdDatum<?", CType(EditObject, tPlanovacieKalendare).Oid, New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1), New Date(CInt(AplikaciaData.ROT.AppRok.Rok) + 1, 1, 1)))
        XPCollectionDniResources = tPlanovacieKalendare.GetResourcesCollection(CType(Me.EditObject.Session, UnitOfWorkSun))
        XPCollectionDniResources.Filter = CriteriaOperator.Parse("Oid=?", AplikaciaData.AktualnyUzivatel.Oid)
        BSchedulerStoragePlanKalendar1.Appointments.DataSource = XPCollectionDni
        BSchedulerStoragePlanKalendar1.Resources.DataSource = XPCollectionDniResources
        ' With this set, removing an appointment from the storage also deletes the underlying day
        ' record in the session.
        XPCollectionDni.DeleteObjectOnRemove = True
        Me.UPanelKalendar1.RepositoryItemAppointmentResource1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1
        Me.UPanelKalendar1.RepositoryItemAppointmentResource1.Storage = BSchedulerStoragePlanKalendar1
        Me.BSchedulerStoragePlanKalendar1.EnableReminders = False
        BDateNavigator1 = New bDateNavigator

        BDateNavigator1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1
        Me.UPanelKalendar1.BSchedulerControl1.Storage = BSchedulerStoragePlanKalendar1
        Me.UcStyriEditTlacitka1.DveTlacidla = True
        UcStyriEditTlacitka1.WaitForStart = True
        ' Automatic reload is off, so changes made directly to the XPO collection are not shown
        ' until RefreshData is called, as OnReadTimerTick does after deleting holidays.
        Me.BSchedulerStoragePlanKalendar1.Appointments.AutoReload = False
        ' Handlers are attached by hand here and detached in EditPlanovaciKalendar_FormClosed.
        AddHandler Me.UPanelKalendar1.BSchedulerControl1.PopupMenuShowing, AddressOf BSchedulerControl1_PopupMenuShowing
        AddHandler Me.UPanelKalendar1.BSchedulerControl1.VisibleIntervalChanged, AddressOf BSchedulerControl1_VisibleIntervalChanged
    End Sub

    Private Sub EditPlanovaciKalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UPanelKalendar1.BarButtonItemSynchronizaciaOutlook.Visibility = BarItemVisibility.Never
        UPanelKalendar1.BarButtonItemGoogleKalendar.Visibility = BarItemVisibility.Never
        UPanelKalendar1.BarButtonRefresh.Visibility = BarItemVisibility.Never
        UPanelKalendar1.BarEditItemResources.Visibility = BarItemVisibility.Never
        UPanelKalendar1.BarEditItemUzivatelia.Visibility = BarItemVisibility.Never
        UPanelKalendar1.BarEditItemStav.Visibility = BarItemVisibility.Never
        Me.UPanelKalendar1.BSchedulerControl1.Views.MonthView.CompressWeekend = False
        ' ROT.Obdobie is used as the month, so the scheduler opens on the first day of the current
        ' period's month in the application year.
        Dim StartDatum = New Date(AplikaciaWin.ROT.AppRok.Rok, AplikaciaWin.ROT.Obdobie, 1)
        BDateNavigator1.SchedulerControl.Start = StartDatum
        ' Once shifts have been generated, the continuous-operation flag is locked because the
        ' existing pattern was laid out with or without weekend skipping.
        Me.BCheckEditNepretrzitaPracDoba.Enabled = Not CType(Me.EditObject, tPlanovacieKalendare).Vygenerovane
        ' An empty year triggers holiday generation; VlozSviatky only starts the timer, so the
        ' work happens after Load has finished filling the lists below.
        If XPCollectionDni.Count = 0 Then
            VlozSviatky()
        End If
        ' Insertion order matters: list index 0..3 must match enumDruhSmeny values used in
        ' ListOfLabelColor(kind).
        ListOfLabelColor.Add(DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.PamSmenaFarba0)
        ListOfLabelColor.Add(DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.PamSmenaFarba1)
        ListOfLabelColor.Add(DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.PamSmenaFarba2)
        ListOfLabelColor.Add(DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.PamSmenaFarba3)
        ' Neurcene is added without the underscore replacement, unlike the other kinds.
        SmenaToInt.Add(enumDruhSmeny.Neurcene.ToString, enumDruhSmeny.Neurcene)
        SmenaToInt.Add(enumDruhSmeny.Ranná_smena.ToString.Replace("_", " "), enumDruhSmeny.Ranná_smena)
        SmenaToInt.Add(enumDruhSmeny.Poobedňajšia_smena.ToString.Replace("_", " "), enumDruhSmeny.Poobedňajšia_smena)
        SmenaToInt.Add(enumDruhSmeny.Nočná_smena.ToString.Replace("_", " "), enumDruhSmeny.Nočná_smena)
        SmenaToInt.Add(enumDruhSmeny.Denná_smena.ToString.Replace("_", " "), enumDruhSmeny.Denná_smena)
        Me.NerobReload = True
    End Sub

    Private Sub UPanelKalendar1_OnShowForm(ByVal sender As Object, ByVal e As AppointmentFormEventArgs) Handles UPanelKalendar1.OnShowForm
        ' Holidays carry their type in Description; the editor is suppressed for them and Handled
        ' stops the scheduler's own dialog.
        If e.Appointment.Description <> String.Empty Then
            e.Handled = True
            Exit Sub
        End If
        Me.AppForm = Me.CreateAppForm(e)
        Me.AppForm.BDateEditOdDatum.EditValue = e.Appointment.Start.Date
        ' Appointment End is exclusive while the editor shows the last day inclusively. A one-day
        ' shift on day D has End D+1 and is shown as D to D.
        Me.AppForm.BDateEditDoDatum.EditValue = e.Appointment.End.Date.AddDays(-1)
        AppForm.ShowDialog()
        If AppForm.DialogResult = DialogResult.OK Then
            e.DialogResult = AppForm.DialogResult
            ' Subject starts with the enum name with spaces, which CreateAppForm and
            ' Get_SubjAndHours later parse back.
            e.Appointment.Subject = Me.AppForm.BEnumGridLookUpEditDruhSmeny.EditValue.ToString.Replace("_", " ")
            CType(AppForm.EditObject, tPlanovaciKalendarDni).PocetHodin = AppForm.BCalcEditPocetHodin.EditValue
            ' Hours are appended only when positive, e.g. "Ranná smena, Počet hodín: 8"; zero or
            ' empty hours leave the bare kind name.
            If AppForm.BCalcEditPocetHodin.EditValue IsNot DBNull.Value AndAlso CInt(AppForm.BCalcEditPocetHodin.EditValue) > 0 Then
                e.Appointment.Subject = e.Appointment.Subject & ", Počet hodín: " & AppForm.BCalcEditPocetHodin.EditValue.ToString
            End If
            e.Appointment.Start = AppForm.BDateEditOdDatum.EditValue
            ' An empty end date makes a single-day shift: End = start + 1 day, keeping End
            ' exclusive.
            If AppForm.BDateEditDoDatum.EditValue IsNot DBNull.Value Then
                e.Appointment.End = CDate(AppForm.BDateEditDoDatum.EditValue).AddDays(1)
            Else
                e.Appointment.End = CDate(AppForm.BDateEditOdDatum.EditValue).AddDays(1)
            End If
            e.Appointment.AllDay = True
            ' Kind -1 gets label 0; any other kind indexes ListOfLabelColor, so it must be 0..3.
            If CInt(AppForm.BEnumGridLookUpEditDruhSmeny.EditValue) = -1 Then
                e.Appointment.LabelKey = 0
            Else
                e.Appointment.LabelKey = ListOfLabelColor(CInt(AppForm.BEnumGridLookUpEditDruhSmeny.EditValue))
            End If
            ' In Create mode the new day record is attached to the calendar's Dni. The appointment
            ' then takes the record's Oid as its id and is added inside Begin/EndUpdate. In Edit
            ' mode the existing appointment was already changed in place above.
            If Me.AppForm.EditMod = EditMod.Create Then
                CType(Me.EditObject, tPlanovacieKalendare).Dni.Add(Me.AppForm.EditObject)
                If AppForm.DialogResult <> DialogResult.Cancel Then
                    Me.BSchedulerStoragePlanKalendar1.BeginUpdate()
                    Me.BSchedulerStoragePlanKalendar1.SetAppointmentId(e.Appointment, Me.AppForm.EditObject.Oid)
                    Me.BSchedulerStoragePlanKalendar1.Appointments.Add(e.Appointment)
                    Me.BSchedulerStoragePlanKalendar1.EndUpdate()
                End If
            End If
        End If
        ' Handled is set on every path so the scheduler never opens its built-in appointment form.
        e.Handled = True
        Me.AppForm.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the shift dialog. It edits an existing day record when the appointment maps to one,
    ''' otherwise it creates one. It works in the calendar's own unit of work without committing, so
    ''' changes are saved only with the calendar.
    ''' </summary>
    Public Function CreateAppForm(ByVal e As AppointmentFormEventArgs) As EditPlanKalAppointment
        Dim lDatSmena As tPlanovaciKalendarDni = Nothing
        ' GetSourceObject resolves the appointment to its bound tPlanovaciKalendarDni; a freshly
        ' drawn appointment has none, which selects Create mode below.
        If Not IsNothing(e) Then lDatSmena = DirectCast(CType(e.Appointment, IPersistentObject).GetSourceObject(Me.BSchedulerStoragePlanKalendar1), tPlanovaciKalendarDni)
        Dim oEDP As New EditDetailParametre()
        oEDP.EditObjectType = GetType(tPlanovaciKalendarDni)
        oEDP.Commit = False
        oEDP.AplikaciaWin = Me.AplikaciaWin
        oEDP.Uow = CType(Me.EditObject.Session, UnitOfWorkSun)
        oEDP.PanelGrid = Nothing
        oEDP.UseMyUow = True
        If IsNothing(lDatSmena) Then
            oEDP.EditObject = Nothing
            oEDP.EditMod = EditMod.Create
        Else
            oEDP.EditObject = lDatSmena
            oEDP.EditMod = EditMod.Edit
        End If
        Dim oForm = New EditPlanKalAppointment(oEDP, e)
        ' Text before the first comma is the shift kind as written by OnShowForm or
        ' AddAppointment. It is turned back into an enum name by restoring underscores, so a
        ' subject that is not such a name makes Enum.Parse throw. OnShowForm keeps holidays out of
        ' this path.
        Dim sm() As String = e.Appointment.Subject.Split(","c)
        If Not String.IsNullOrEmpty(sm(0)) Then
            oForm.BEnumGridLookUpEditDruhSmeny.EditValue = CType([Enum].Parse(GetType(enumDruhSmeny), sm(0).Replace(" ", "_")), enumDruhSmeny)
        End If
        e.Appointment.AllDay = True
        Return oForm
    End Function

    ''' <summary>
    ''' Creates one day record and its matching all-day appointment. Holidays are recognised by a
    ''' non-empty lPopisSviatku: they get label 1 and keep their name and type in Subject and
    ''' Description. Shifts get the colour of their kind and the same subject format as OnShowForm.
    ''' </summary>
    Private Sub AddAppointment(ByVal lDruhSmeny As enumDruhSmeny, ByVal lPocetHodin As Double, ByVal lOdDatum As Date, ByVal lDoDatum As Date, Optional lPopisSviatku As String = "", Optional lTypSviatku As String = "")
        Dim oDenSmeny = DirectCast(Activator.CreateInstance(GetType(tPlanovaciKalendarDni), Me.EditUnitOfWork), XPObjectObneDor)
        Dim oAppointment As Appointment = BSchedulerStoragePlanKalendar1.CreateAppointment(AppointmentType.Normal)
        ' The record is linked to the calendar before its fields are set, so it belongs to this
        ' calendar's Dni collection.
        CType(Me.EditObject, tPlanovacieKalendare).Dni.Add(oDenSmeny)
        DirectCast(oDenSmeny, tPlanovaciKalendarDni).DruhSmeny = lDruhSmeny
        DirectCast(oDenSmeny, tPlanovaciKalendarDni).PocetHodin = lPocetHodin
        DirectCast(oDenSmeny, tPlanovaciKalendarDni).OdDatum = lOdDatum
        DirectCast(oDenSmeny, tPlanovaciKalendarDni).DoDatum = lDoDatum

        oAppointment.Start = DirectCast(oDenSmeny, tPlanovaciKalendarDni).OdDatum
        ' Comparing a Date with Nothing compares with Date.MinValue. Holidays pass Nothing, so
        ' their End is left as CreateAppointment produced it; otherwise the inclusive lDoDatum
        ' becomes an exclusive End.
        If lDoDatum <> Nothing Then oAppointment.End = lDoDatum.AddDays(1)

        If lPopisSviatku <> String.Empty Then
            oAppointment.Subject = lPopisSviatku
            oAppointment.Description = lTypSviatku
            DirectCast(oDenSmeny, tPlanovaciKalendarDni).PopisSviatku = lPopisSviatku
            DirectCast(oDenSmeny, tPlanovaciKalendarDni).TypSviatku = lTypSviatku
            DirectCast(oDenSmeny, tPlanovaciKalendarDni).Label = 1
        Else
            If lDruhSmeny = -1 Then
                CType(oDenSmeny, tPlanovaciKalendarDni).Label = 0
            Else
                CType(oDenSmeny, tPlanovaciKalendarDni).Label = ListOfLabelColor(lDruhSmeny)
            End If
            oAppointment.Subject = DirectCast(oDenSmeny, tPlanovaciKalendarDni).DruhSmeny.ToString.Replace("_", " ")
            If DirectCast(oDenSmeny, tPlanovaciKalendarDni).PocetHodin.ToString IsNot DBNull.Value AndAlso CInt(CType(oDenSmeny, tPlanovaciKalendarDni).PocetHodin) > 0 Then
                oAppointment.Subject = oAppointment.Subject & ", Počet hodín: " & DirectCast(oDenSmeny, tPlanovaciKalendarDni).PocetHodin.ToString
            End If
        End If
        ' CelyDen is set from the string "True", marking the record as a whole-day entry like the
        ' appointment below.
        DirectCast(oDenSmeny, tPlanovaciKalendarDni).CelyDen = "True"
        oAppointment.AllDay = True
        ' Taking LabelKey from the record keeps the appointment colour and the stored label in
        ' step.
        oAppointment.LabelKey = DirectCast(oDenSmeny, tPlanovaciKalendarDni).Label
        BSchedulerStoragePlanKalendar1.Appointments.Add(oAppointment)
        oDenSmeny = Nothing
    End Sub

    ''' <summary>
    ''' Makes room for lAppointment among non-holiday appointments that overlap it. Those fully
    ''' inside its interval are deleted; one that starts at or before its start is cut to end there,
    ''' and when it also ran past lAppointment.End its tail is re-created as a new appointment.
    ''' Example: existing D1..D10 (End D11) and new D4..D6 (End D7): the old one becomes D1..D3 and
    ''' a copy D7..D10 is added.
    ''' </summary>
    Private Sub AppointmentDuplicityResolve(ByVal lAppointment As DevExpress.XtraScheduler.Appointment)
        Dim iList As AppointmentBaseCollection
        Dim lInterval As TimeInterval = New TimeInterval
        Dim lListToDelete As New List(Of Appointment)
        Dim lDalsiDatOd As Date
        Dim lHod As Double
        Dim lTemp As String
        lInterval.Start = lAppointment.Start
        lInterval.End = lAppointment.End
        iList = CType(BSchedulerStoragePlanKalendar1.Appointments.Items.GetAppointments(lInterval), AppointmentBaseCollection)

        For Each ldat As Appointment In iList
            ' Holidays are skipped, so they may overlap shifts freely.
            If ldat.Description = String.Empty Then
                lDalsiDatOd = ldat.End
                ' Appointments that start after lAppointment.Start and end after lAppointment.End
                ' match neither branch and stay unchanged.
                If ldat.End <= lAppointment.End And lAppointment.Start <= ldat.Start Then
                    lListToDelete.Add(ldat)
                ElseIf ldat.End > lAppointment.Start And lAppointment.Start >= ldat.Start Then
                    ldat.End = lAppointment.Start
                    If lDalsiDatOd > lAppointment.End Then
                        lHod = 0
                        lTemp = ldat.Subject
                        Get_SubjAndHours(lHod, lTemp)
                        ' The tail keeps the original kind and hours parsed from the subject; its
                        ' inclusive end is the old exclusive End minus one day.
                        Me.AddAppointment(SmenaToInt(lTemp), lHod, lAppointment.End, lDalsiDatOd.AddDays(-1), "", "")
                    End If
                End If
                ' An appointment starting exactly at lAppointment.Start but ending later is cut to
                ' zero length by the branch above, and is caught here for deletion.
                If ldat.Start = ldat.End Then
                    Dim oAppointment = Me.BSchedulerStoragePlanKalendar1.Appointments.GetAppointmentById(ldat.Id)
                    If Not IsNothing(oAppointment) Then
                        lListToDelete.Add(oAppointment)
                    End If
                End If
            End If
        Next
        ' Deletion is postponed until after the enumeration so the collection being iterated is
        ' not changed during the loop.
        Do While lListToDelete.Count > 0
            Me.BSchedulerStoragePlanKalendar1.Appointments.Remove(lListToDelete(0))
            lListToDelete.RemoveAt(0)
        Loop

    End Sub

    Private Sub BSimpleButtonPridat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonGenerovatSmeny.Click
        Call EditPlanovaciKalendar.GenerujSmenyKalendara(Me)
        Info.Oznam("Smeny boli vygenerované.")
    End Sub
    ''' <summary>
    ''' Copies the reference shifts (non-holiday appointments between BDateEditOd and BDateEditDo)
    ''' forward until the year end or BDateEditGenerovatDo. It validates the dates, works out the
    ''' pause between repetitions, asks before replacing shifts already in the target range, and
    ''' then hands the pattern to GenerujPeriodickeSmeny. It marks the calendar as generated.
    ''' </summary>
    Public Shared Sub GenerujSmenyKalendara(in_Obj As EditPlanovaciKalendar)
        Dim DateToStart As New Date
        Dim DateToEnd As Date
        ' Without a parent panel, holidays are also rebuilt; VlozSviatky only arms the timer, so
        ' that rebuild runs on a later tick.
        If in_Obj.ParentPanel Is Nothing Then
            in_Obj.VlozSviatky()
            DateToEnd = New Date(in_Obj.AplikaciaData.ROT.AppRok.Rok, 12, 31)
        Else
            DateToEnd = New Date(in_Obj.ParentPanel.oAplikaciaWin.ROT.AppRok.Rok, 12, 31)
        End If
        Dim lNaplnaneDni As New List(Of Appointment)
        Dim DniMedziPerioda As Integer
        Dim lDateIntervalTemp As New TimeInterval
        Dim lProgresCntr As Integer = 1
        ' The continuous-operation flag is locked before validation, so it stays disabled even
        ' when generation stops early.
        in_Obj.BCheckEditNepretrzitaPracDoba.Enabled = False
        If Not MaHodnotu(in_Obj.BDateEditOd.EditValue) Then
            Info.Vystraha("Nastavte dátum prvej referenčnej smeny")
            Exit Sub
        End If
        If Not MaHodnotu(in_Obj.BDateEditDo.EditValue) Then
            Info.Vystraha("Nastavte dátum poslednej referenčnej smeny")
            Exit Sub
        End If
        lDateIntervalTemp.Start = CDate(in_Obj.BDateEditOd.EditValue)
        ' Do is inclusive, so one day is added to get an exclusive end; the check below then only
        ' requires Do to be on or after Od.
        lDateIntervalTemp.End = CDate(in_Obj.BDateEditDo.EditValue).AddDays(1)
        If Not lDateIntervalTemp.End > lDateIntervalTemp.Start Then
            Info.Vystraha("Dátum poslednej referenčnej smeny musí byť novší alebo rovný ako dátum prvej referenčnej smeny")
            Exit Sub
        End If
        Dim DuplicityList As AppointmentBaseCollection = CType(in_Obj.BSchedulerStoragePlanKalendar1.Appointments.Items.GetAppointments(lDateIntervalTemp), AppointmentBaseCollection)
        Dim apComparer As AppointmentComparerEcoSun = New AppointmentComparerEcoSun("Start")
        ' Pattern order follows AppointmentComparerEcoSun keyed by "Start"; GenerujPeriodickeSmeny
        ' measures every offset from the first item.
        DuplicityList.Sort(apComparer)
        For Each ld As Appointment In DuplicityList
            If ld.Description = String.Empty Then lNaplnaneDni.Add(ld)
        Next
        If lNaplnaneDni.Count = 0 Then
            Info.Vystraha($"Memáte definované žiadne referenčné smeny v zadanom intervale od {lDateIntervalTemp.Start.ToShortDateString} do {lDateIntervalTemp.End.ToShortDateString}.")
            Exit Sub
        End If
        ' An explicit generation end is inclusive in the editor and is turned into an exclusive
        ' bound by adding a day.
        If Not IsNothing(in_Obj.BDateEditGenerovatDo.EditValue) Then DateToEnd = CDate(in_Obj.BDateEditGenerovatDo.EditValue).AddDays(1)
        ' Repetitions start from the exclusive end of the last reference shift, i.e. the day after
        ' it.
        DateToStart = lNaplnaneDni(lNaplnaneDni.Count - 1).End.Date
        ' Pause between repetitions = days from the end of the last shift to the end of the
        ' reference interval. Example: reference Monday..Sunday with the last shift on Friday
        ' gives End Saturday, and the pause is Monday − Saturday = 2 days. DayOfYear assumes one
        ' year, which BDateEditOd_EditValueChanged keeps.
        DniMedziPerioda = lDateIntervalTemp.End.DayOfYear - DateToStart.DayOfYear
        ' A negative pause means the last shift runs past the reference end date.
        If DniMedziPerioda < 0 Then
            Info.Vystraha("Údaje 'Referenčné smeny od' alebo 'Referenčné smeny do' nie sú správne!")
            in_Obj.BDateEditDo.Focus()
            Exit Sub
        ElseIf DniMedziPerioda > 0 Then
            ' Slovak plural form for the message: 1 "deň", 2 to 4 "dni", 5 or more "dní".
            Dim txt = "deň"
            If DniMedziPerioda > 4 Then
                txt = "dní"
            ElseIf DniMedziPerioda > 1 Then
                txt = "dni"
            End If
            Select Case XtraMessageBox.Show($"Podľa Vášho zadania v poli >>Referenčné smeny do<< bude medzi jednotlivými periódami smien pauza {DniMedziPerioda} {txt}! Je to Váš zámer?", "Upozornenie", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case DialogResult.Yes
                Case Else
                    Exit Sub
            End Select
        End If
        ' The range checked for old shifts begins after the reference pattern, so the hand-made
        ' reference shifts are never deleted here.
        lDateIntervalTemp.Start = DateToStart
        lDateIntervalTemp.End = DateToEnd
        Dim DuplicitySmenyList As AppointmentBaseCollection = CType(in_Obj.BSchedulerStoragePlanKalendar1.Appointments.Items.GetAppointments(lDateIntervalTemp), AppointmentBaseCollection)
        Dim lNaplnaneDniKObvom As New List(Of Appointment)
        For Each ld As Appointment In DuplicitySmenyList
            If ld.Description = String.Empty Then lNaplnaneDniKObvom.Add(ld)
        Next
        If lNaplnaneDniKObvom.Count > 0 Then
            ' Answering Yes keeps the existing shifts and generates nothing; any other answer
            ' deletes them first.
            Select Case XtraMessageBox.Show($"V kalendári už sú generované smeny (celkom: {lNaplnaneDniKObvom.Count}). Chcete skončiť bez generovania nových smien? Inak budú pôvodné smeny vymazané a nahradené novými!", "Upozornenie", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    Exit Sub
            End Select
            AplikaciaWin.SplashInit(lNaplnaneDniKObvom.Count, "Vymazávajú sa smeny ...", "Vymazanie všetkých smien v kalendári", String.Empty, True, False)
            CType(in_Obj.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.BeginUpdate()
            For Each Smena As DevExpress.XtraScheduler.Appointment In lNaplnaneDniKObvom
                AplikaciaWin.SplashUpdate($"Smeny v roku {in_Obj.EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok} ({lProgresCntr} z {lNaplnaneDniKObvom.Count})", String.Empty, lProgresCntr, False)
                Smena.Delete()
                lProgresCntr += 1
            Next
            CType(in_Obj.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.EndUpdate()
            lNaplnaneDniKObvom.Clear()
            AplikaciaWin.SplashClose(False)
        End If
        AplikaciaWin.SplashInit(lNaplnaneDni.Count, "Generujú sa smeny ...", "Generovanie smien v kalendári", String.Empty, True, False)
        in_Obj.GenerujPeriodickeSmeny(DateToStart, DateToEnd, lNaplnaneDni, DniMedziPerioda)
        ' Vygenerovane is what Load reads to lock the continuous-operation checkbox next time.
        CType(in_Obj.EditObject, tPlanovacieKalendare).Vygenerovane = True
        AplikaciaWin.SplashClose(False)
        in_Obj = Nothing
    End Sub

    ''' <summary>
    ''' Lays the pattern out in repetitions. Each item keeps its day offset from the first pattern
    ''' item and its length in days. A new repetition starts lin_DaysGap days after the previous
    ''' one's last item ends. Example: single-day shifts Monday..Friday with a pause of 2 end on
    ''' Saturday, so the next repetition starts on Monday.
    ''' </summary>
    Private Sub GenerujPeriodickeSmeny(ByRef in_DateToStart As Date, ByRef in_DateToEnd As Date, in_lListApp As List(Of Appointment), lin_DaysGap As Integer)
        Dim lPatternStart = in_lListApp(0).Start
        ' The first repetition starts after the same pause that separates later repetitions.
        Dim PreviousStart = in_DateToStart.AddDays(lin_DaysGap)
        Dim lNewEnd = PreviousStart
        Dim DniMedziPerioda = 0
        Dim cntr As Integer = 1
        CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.BeginUpdate()

        ' The end check uses the repetition start, not each item's date, so a repetition that
        ' begins before in_DateToEnd is written completely.
        While PreviousStart < in_DateToEnd
            For Each lApp In in_lListApp
                If PreviousStart >= in_DateToEnd Then
                    CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.EndUpdate()
                    Exit Sub
                End If
                AplikaciaWin.SplashUpdate($"Smeny v roku {EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok} ({cntr} z {in_lListApp.Count})", String.Empty, cntr, False)
                Dim lRozdielOd = lApp.Start.DayOfYear - lPatternStart.DayOfYear
                ' Length comes from the exclusive End, so a one-day shift has length 1 and lNewEnd
                ' below is exclusive as well.
                Dim lRozdielDo = lApp.End.DayOfYear - lApp.Start.DayOfYear
                ' Without continuous operation, an item landing on Saturday moves 2 days and one
                ' landing on Sunday moves 1, both to Monday. The shift adds up for all later items
                ' of the same repetition and is reset to zero at the next one.
                If Not CType(Me.BCheckEditNepretrzitaPracDoba, CheckEdit).Checked Then
                    If PreviousStart.AddDays(lRozdielOd + DniMedziPerioda).DayOfWeek = DayOfWeek.Saturday Then DniMedziPerioda += 2
                    If PreviousStart.AddDays(lRozdielOd + DniMedziPerioda).DayOfWeek = DayOfWeek.Sunday Then DniMedziPerioda += 1
                End If
                lNewEnd = PreviousStart.AddDays(lRozdielOd + lRozdielDo + DniMedziPerioda)
                Dim lAppLabel() As String = lApp.Subject.Split(":"c)
                Dim lHod As Double
                Dim lTemp As String
                lHod = 0
                lTemp = lApp.Subject
                ' The subject is split into kind text and hours; the kind text must be a key of
                ' SmenaToInt, which Load fills.
                Get_SubjAndHours(lHod, lTemp)
                Me.AddAppointment(SmenaToInt(lTemp), lHod, PreviousStart.AddDays(lRozdielOd + DniMedziPerioda), lNewEnd.AddDays(-1), "", "")
                cntr += 1
            Next
            DniMedziPerioda = 0
            PreviousStart = lNewEnd.AddDays(lin_DaysGap)
        End While
        CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.EndUpdate()
    End Sub

    ''' <summary>
    ''' In the menu for creating appointments, every entry except the "more commands" item is
    ''' hidden, and that item is renamed to add a new reference shift, so the shift dialog is the
    ''' only way to create one.
    ''' </summary>
    Private Sub BSchedulerControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs)
        If e.Menu.Id = SchedulerMenuItemId.AppointmentCreateMenu Then
            For Each item In CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items
                If TypeOf (item) Is SchedulerMenuItem Then
                    If Not item.Id = SchedulerMenuItemId.MoreCommands Then
                        item.Visible = False
                    End If
                Else
                    item.Visible = False
                End If
            Next
            Dim lItem As SchedulerMenuItem = e.Menu.GetMenuItemById(SchedulerMenuItemId.MoreCommands)
            If Not IsNothing(lItem) Then lItem.Caption = "Pridať novú referenčnú smenu"
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves the calendar, the selected interval becomes the reference range. Its End
    ''' is exclusive, so one day is subtracted for the inclusive Do editor.
    ''' </summary>
    Private Sub UPanelKalendar1_Leave(sender As Object, e As EventArgs) Handles UPanelKalendar1.Leave
        Me.BDateEditOd.EditValue = Me.UPanelKalendar1.BSchedulerControl1.SelectedInterval.Start
        Me.BDateEditDo.EditValue = Me.UPanelKalendar1.BSchedulerControl1.SelectedInterval.End.AddDays(-1)
    End Sub
    ''' <summary>
    ''' Splits a subject such as "Ranná smena, Počet hodín: 8" into kind and hours. InStr is 1-based
    ''' and the label has 13 characters, so hours start at index lPos + 12. Length lPos − 3 drops ",
    ''' ". In the example InStr returns 14, which gives "Ranná smena" and 8. Without the label, the
    ''' text is unchanged and the hours are 0.
    ''' </summary>
    Public Sub Get_SubjAndHours(ByRef in_hod As Double, ByRef in_subj As String)
        Dim lPos As Integer = InStr(in_subj, "Počet hodín: ")
        in_hod = 0
        Dim lSubj As String = in_subj
        If lPos > 0 Then
            ' The remaining text is converted implicitly to Double, so it must be a number in the
            ' current culture's format.
            in_hod = in_subj.Substring(lPos + 12)
            in_subj = in_subj.Substring(0, lPos - 3)
        End If
    End Sub


    Private Sub EditPlanovaciKalendar_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Me.UPanelKalendar1.BSchedulerControl1.PopupMenuShowing, AddressOf BSchedulerControl1_PopupMenuShowing
        RemoveHandler Me.UPanelKalendar1.BSchedulerControl1.VisibleIntervalChanged, AddressOf BSchedulerControl1_VisibleIntervalChanged
        ' Day records with no calendar are removed in a separate unit of work and committed; the
        ' new tPlanovaciKalendarDni instance here is used to reach that session.
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lDatSmena As XPObjectObneDor = DirectCast(Activator.CreateInstance(GetType(tPlanovaciKalendarDni), lUow), XPObjectObneDor)
        Dim lDS As XPCollectionSun = New XPCollectionSun(CType(lDatSmena.Session, UnitOfWorkSun), GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse("Kalendare IS NULL"))
        If lDS.Count > 0 Then
            lDatSmena.Session.Delete(lDS)
            lDatSmena.Session.Save(lDS)
            lDatSmena.SaveAndCommit()
        End If
        lDS.Dispose()
        lDatSmena = Nothing
        lUow.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the scheduler's limit interval inside the application year.
    ''' </summary>
    Private Sub BSchedulerControl1_VisibleIntervalChanged(sender As Object, e As EventArgs)
        ' A limit starting before 1 Jan is reset to 1 Jan through 1 Jan of the next year; the flag
        ' blocks re-entry from the event this change raises.
        If CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.Start < New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1) AndAlso Not lVisibleIntervalChanging Then
            lVisibleIntervalChanging = True
            CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.Start = New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1)
            CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.End = New Date(AplikaciaData.ROT.AppRok.Rok, 12, 31).AddDays(1)
            lVisibleIntervalChanging = False
        End If
        ' A limit ending on or after 31 Dec is reset again. The Timeline view gets 4 extra days
        ' past 31 Dec instead of 1.
        If Not CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.End < New Date(AplikaciaData.ROT.AppRok.Rok, 12, 31) Then
            lVisibleIntervalChanging = True
            CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.Start = New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1)
            If CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).ActiveViewType = SchedulerViewType.Timeline Then
                CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.End = New Date(AplikaciaData.ROT.AppRok.Rok, 12, 31).AddDays(4)
            Else
                CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).LimitInterval.End = New Date(AplikaciaData.ROT.AppRok.Rok, 12, 31).AddDays(1)
            End If
            lVisibleIntervalChanging = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by the three date editors. After load, a date from another year is moved to the same
    ''' month and day in the application year, so the DayOfYear arithmetic in GenerujSmenyKalendara
    ''' stays within one year.
    ''' </summary>
    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged, BDateEditGenerovatDo.EditValueChanged, BDateEditDo.EditValueChanged
        If Me.Loaded Then
            If MaHodnotu(sender.EditValue) AndAlso sender.EditValue.Year <> AplikaciaData.ROT.AppRok.Rok Then sender.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, sender.EditValue.Month, sender.EditValue.day)
        End If
    End Sub

    ''' <summary>
    ''' Same mapping as SmenaToInt, but unknown text yields Neurcene instead of throwing.
    ''' </summary>
    Private Function TextNaDruhSmeny(ByVal in_Text As String) As enumDruhSmeny
        TextNaDruhSmeny = enumDruhSmeny.Neurcene
        Select Case in_Text
            Case enumDruhSmeny.Ranná_smena.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Ranná_smena
            Case enumDruhSmeny.Poobedňajšia_smena.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Poobedňajšia_smena
            Case enumDruhSmeny.Nočná_smena.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Nočná_smena
            Case enumDruhSmeny.Denná_smena.ToString.Replace("_", " ")
                TextNaDruhSmeny = enumDruhSmeny.Denná_smena
        End Select
    End Function

    ''' <summary>
    ''' Postpones holiday generation to the next timer tick. The timer is created once and reused,
    ''' and the handler removes itself on its first tick, so each call leads to one run.
    ''' </summary>
    Private Sub VlozSviatky()
        If IsNothing(Me.ReadTimer) Then
            Me.ReadTimer = New System.Windows.Forms.Timer()
            Me.ReadTimer.Interval = 1
        End If
        AddHandler Me.ReadTimer.Tick, AddressOf Me.OnReadTimerTick
        Me.ReadTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds this calendar's holidays. Existing ones (label 1 with a holiday type) are deleted
    ''' unless the user chooses to keep them, and then every tSviatok record is added through
    ''' AddAppointment.
    ''' </summary>
    Private Sub OnReadTimerTick(sender As Object, e As EventArgs)
        Dim lSplsh As Integer = 1

        Me.ReadTimer.Stop()
        RemoveHandler Me.ReadTimer.Tick, AddressOf Me.OnReadTimerTick
        ' The form is made visible and DoEvents lets it paint before the long-running work and
        ' dialogs below.
        Me.Opacity = 1
        Application.DoEvents()
        Dim lDni As New XPCollectionSun(CType(Me.EditObject.Session, UnitOfWorkSun), GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse("Kalendare = ? AND Label = 1 AND TypSviatku IS NOT NULL", CType(Me.EditObject, tPlanovacieKalendare)))
        If lDni.Count > 0 Then
            Dim lCount = lDni.Count
            If Not NepytajSaNaSviatky Then
                Select Case XtraMessageBox.Show($"V kalendári už sú generované sviatky (celkom: {lCount}). Chcete skončiť bez generovania nových sviatkov? Inak budú pôvodné sviatky vymazané a nahradené novými!", "Upozornenie", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case DialogResult.Yes
                        Exit Sub
                End Select
            End If
            AplikaciaWin.SplashInit(lCount, "Vymazávajú sa sviatky ...", "Vymazanie všetkých sviatkov v kalendári", String.Empty, True, False)
            CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.BeginUpdate()
            Dim lCntr As Integer = lCount
            ' The count is fixed before the loop and item 0 is always deleted, which relies on a
            ' deleted record dropping out of lDni.
            For K = lCntr To 1 Step -1
                AplikaciaWin.SplashUpdate($"Sviatky v roku {EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok} ({lSplsh} z {lCount})", String.Empty, lSplsh, False)
                Dim lSviatok As tPlanovaciKalendarDni = lDni(0)
                lSviatok.Delete()
                lSplsh += 1
            Next
            CType(Me.UPanelKalendar1.BSchedulerControl1, SchedulerControl).Storage.EndUpdate()
            ' AutoReload is off, so the storage must be refreshed explicitly to drop the deleted
            ' holidays from view.
            Me.BSchedulerStoragePlanKalendar1.RefreshData()
            AplikaciaWin.SplashClose(False)
        End If
        Dim colSviatok As New XPCollectionSun(CType(Me.EditObject.Session, UnitOfWorkSun), GetType(tSviatok))
        AplikaciaWin.SplashInit(colSviatok.Count, "Generujú sa sviatky ...", "Generovanie sviatkov v kalendári", String.Empty, True, False)
        CType(Me.BSchedulerStoragePlanKalendar1, SchedulerStorage).BeginUpdate()

        For Each Smeny As tSviatok In colSviatok
            AplikaciaWin.SplashUpdate($"Sviatky v roku {EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok} ({lSplsh} z {colSviatok.Count})", String.Empty, lSplsh, False)
            ' Kind -1, zero hours and an empty end make AddAppointment create a holiday with label
            ' 1 and the scheduler's default end.
            AddAppointment(-1, 0, Smeny.DatumSviatku, Nothing, Smeny.PopisSviatku, Smeny.TypSviatku)
            lSplsh += 1
        Next
        ' For that application year, with period 10 or later, one extra holiday appointment is
        ' added besides the tSviatok records.
        If CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) = 2018 AndAlso Not EditUnitOfWork.AplikaciaData.ROT.Obdobie < 10 Then
            Dim lDatTem As New Date(2018, 10, 30)
            AplikaciaWin.SplashUpdate($"Sviatky v roku {EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok} ({lSplsh} z {colSviatok.Count})", String.Empty, lSplsh, False)
            AddAppointment(-1, 0, lDatTem, Nothing, "Výročie Deklarácie slovenského národa", "štátny sviatok")
        End If
        CType(Me.BSchedulerStoragePlanKalendar1, SchedulerStorage).EndUpdate()
        AplikaciaWin.SplashClose(False)
        Info.Oznam("Sviatky boli vygenerované.")
    End Sub

    Private Sub BSimpleButtonGenerovatSviatky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovatSviatky.Click
        VlozSviatky()
    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to the base form's reset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
