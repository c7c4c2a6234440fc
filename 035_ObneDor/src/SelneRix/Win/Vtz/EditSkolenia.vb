' Edits one tSkolenia record in a detail form. The constructor wires the scheduler storages and,
' for a new record opened from the calendar, seeds Termin and TerminDo from the selected
' appointment. Load then binds every editor to the record and, for new records, fills defaults
' through NovyZaznam. Several editors share one field (Termin, TerminDo, Zadanie, PopisUlohy,
' Zodpovedny), so the task panel and the calendar panel always show the same values. The
' participant button rebuilds the participant collection from open tSkolenieOpakovane rows,
' reusing existing rows before deleting the leftovers, and changing the organization refilters the
' Prevadzka lookup.
Imports ObneDor.Fw.Win.Global

Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Data.DatoveFunkcieEcosun

Imports DevExpress.Data.Filtering

Imports System.Windows.Forms

Imports DevExpress.Snap.Core.Options

Imports DevExpress.XtraScheduler

Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Partial Public Class EditSkolenia


    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Appointment collection of the scheduler storage held by control, the same storage that
    ''' InitKalendarStorages hands to the status and label editors.
    ''' </summary>
    Protected ReadOnly Property Appointments() As DevExpress.XtraScheduler.AppointmentStorage
        Get
            Return control.Storage.Appointments
        End Get
    End Property

    ''' <summary>
    ''' Returns EditObject typed as tSkolenia, so every binding and every write through this
    ''' property works on one and the same object.
    ''' </summary>
    Public Overloads ReadOnly Property ObjektEditSkolenia() As ObneDor.EcoSun.Data.tSkolenia
        Get
            Return Me.EditObject
        End Get
    End Property


#Region "Konštruktor"
    ''' <summary>
    ''' Parameterless constructor: only builds the controls, with no calendar setup and no
    ''' appointment defaults.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Calendar-only setup; outside calendar mode the status and label editors get no storage
        ' and Termin is left as the base form created it.
        If Kalendar = eKalendar.Kalendar Then
            InitKalendarStorages()
            ' A new record takes its time span from the appointment the scheduler helper holds,
            ' e.g. a slot from 9:00 to 10:30 gives Termin 9:00 and TerminDo 10:30, and it is
            ' flagged as a calendar entry.
            If EditMod = Fw.Win.EditMod.pridavaNovy Then
                ObjektEditSkolenia.Termin = Me.SchodzkaHelper.apt.Start
                ObjektEditSkolenia.TerminDo = Me.SchodzkaHelper.apt.End
                ObjektEditSkolenia.Kalendar = True
            End If
        End If

        ' Assigned last, after the calendar defaults above have already been written to
        ' EditObject.
        oPomocnyObjekt = EditObject
    End Sub
    Private Sub InitKalendarStorages()
        ' Status and label editors share the scheduler's storage, so they offer the same statuses
        ' and labels as the calendar.
        Me.edStatus.Storage = DirectCast(Me.control.Storage, DevExpress.XtraScheduler.ISchedulerStorage)
        Me.edLabel.Storage = DirectCast(Me.control.Storage, DevExpress.XtraScheduler.ISchedulerStorage)
    End Sub

#End Region

#Region "Event-y pre formular"


    Private Sub EditSkolenia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bindings are skipped in the designer, where no edit object or unit of work exists.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' UpdateForm runs after the bindings, so it sees editors that already show the record's
        ' values.
        UpdateForm()

        If EditMod = Fw.Win.EditMod.pridavaNovy Then

            NovyZaznam()

            ' When the form was opened from a parent and the organization is already filled, the
            ' organization cannot be changed; this covers any parent type, not only tOrganizacia.
            If ParentObject IsNot Nothing Then
                If MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) = True Then
                    Me.BGridLookUpEditXnoOrganizacia.Enabled = False
                End If
            End If

        End If

    End Sub

    Private Sub InitProperties()

        ' The organization lookup reads from a server-mode source on EditUnitOfWork and writes
        ' into SkoleniePreOrganizacia; its drop-down shows name and postal address.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, Data.tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), Data.tSkolenia.Fields.SkoleniePreOrganizacia.PropertyName + "!", New String() {ObneDor.EcoSun.Data.tOrganizacia.Fields.Nazov.PropertyName, ObneDor.EcoSun.Data.tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

        ' The Prevadzka lookup is shown only when the application setting allows it, but it is
        ' bound in every case.
        Me.BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, ObneDor.EcoSun.Data.tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPrevadzka)), ObneDor.EcoSun.Data.tSkolenia.Fields.Prevadzka.PropertyName + "!", New String() {ObneDor.EcoSun.Data.tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindXpoLookup(BLookUpEditXnoDruhSkolenia, ObneDor.EcoSun.Data.tDruhSkolenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDruhSkolenia)), ObneDor.EcoSun.Data.tSkolenia.Fields.DruhSkolenia.PropertyName + "!", New String() {ObneDor.EcoSun.Data.tDruhSkolenia.Fields.Nazov.PropertyName})

        BindXpoDateEdit(BDateEditTerminSkolenia, ObneDor.EcoSun.Data.tSkolenia.Fields.Termin.PropertyName)

        BindXpoLookup(BLookUpEditXnoOpakovaneSkolenie, ObneDor.EcoSun.Data.tCisDefiniciaSkolenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tCisDefiniciaSkolenia)), ObneDor.EcoSun.Data.tSkolenia.Fields.OpakovaneSkolenie.PropertyName + "!", New String() {ObneDor.EcoSun.Data.tCisDefiniciaSkolenia.Fields.Nazov.PropertyName, ObneDor.EcoSun.Data.tCisDefiniciaSkolenia.Fields.Skratka.PropertyName})

        BindXpoLookup(BLookUpEditXnoZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, Nothing), ObneDor.EcoSun.Data.tSkolenia.Fields.Zodpovedny.PropertyName + "!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
        BindXpoDateEdit(BDateEditVyberDatumDo, ObneDor.EcoSun.Data.tSkolenia.Fields.DatumVyberuDo.PropertyName)
        BindXpoCheckEdit(BCheckEditDokoncene, Data.tSkolenia.Fields.Dokoncene.PropertyName)
        BindXpoDateEdit(BDateEditDatumSkolenia, ObneDor.EcoSun.Data.tSkolenia.Fields.Datum.PropertyName)
        BindXpoTextEdit(BTextEditZadanie, ObneDor.EcoSun.Data.tSkolenia.Fields.Zadanie.PropertyName)

        BindXpoTextEdit(BMemoEditPopis, ObneDor.EcoSun.Data.tSkolenia.Fields.PopisUlohy.PropertyName)

        BindXpoCheckEdit(BCheckEditKalendar, ObneDor.EcoSun.Data.tSkolenia.Fields.Kalendar.PropertyName)

        ' Predmet and the calendar memo below reuse Zadanie and PopisUlohy, the same fields as the
        ' task panel editors.
        BindXpoTextEdit(BTextEditPredmet, ObneDor.EcoSun.Data.tSkolenia.Fields.Zadanie.PropertyName)

        BindXpoTextEdit(BMemoEditPopisSchodzky, ObneDor.EcoSun.Data.tSkolenia.Fields.PopisUlohy.PropertyName)

        BindXpoTextEdit(BTextEditMiesto, ObneDor.EcoSun.Data.tSkolenia.Fields.Miesto.PropertyName)

        BindXpoLookup(BLookUpEditXnoZodpovednyKalendar, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, Nothing), ObneDor.EcoSun.Data.tSkolenia.Fields.Zodpovedny.PropertyName + "!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
        BindXpoCheckEdit(BCheckEditCelodenna, ObneDor.EcoSun.Data.tSkolenia.Fields.CelyDen.PropertyName)

        BindXpoCheckEdit(Me.BCheckEditPripomienka, ObneDor.EcoSun.Data.tSkolenia.Fields.JePripomienka.PropertyName)
        ' Plain WinForms binding with formatting on; OnPropertyChanged writes each change of the
        ' duration back to PripomienkaTrvanie at once instead of on validation.
        Me.DurationEditPripomienka.DataBindings.Add(New Binding(NameOf(Me.DurationEditPripomienka.EditValue), EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))

        ' Date and time editors both bind to Termin (and to TerminDo below): the date editor sets
        ' the day and the text editor, masked with "t", shows the time of day of the same value.
        BindXpoDateEdit(Me.BDateEditZaciatok, ObneDor.EcoSun.Data.tSkolenia.Fields.Termin.PropertyName)
        BindXpoTextEdit(BTimeEditZaciatok, ObneDor.EcoSun.Data.tSkolenia.Fields.Termin.PropertyName)
        BindXpoDateEdit(Me.BDateEditKoniec, ObneDor.EcoSun.Data.tSkolenia.Fields.TerminDo.PropertyName)
        BindXpoTextEdit(BTimeEditKoniec, ObneDor.EcoSun.Data.tSkolenia.Fields.TerminDo.PropertyName)

        CType(BTimeEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"
        CType(BTimeEditKoniec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"

        ' Called after the Dokoncene check editor is bound, with the value currently stored on the
        ' record.
        NastavDatumDokoncene(ObjektEditSkolenia.Dokoncene)

        SetGridPanels()

    End Sub

    Private Sub SetGridPanels()

        ' Participant grid edits child rows through EditUcastnikSkolenia; the attachment grid
        ' below passes Nothing as its edit form.
        Me.UPanelSkoleniaUcastnici.InitAsChildEdit(Me.EditObject, ObneDor.EcoSun.Data.tSkolenia.Fields.UcastniciSkolenia.PropertyName, GetType(EditUcastnikSkolenia), AplikaciaWin, True, Nothing, True)

        Me.UPanelGridFile1.InitAsChildEdit(Me.EditObject, ObneDor.EcoSun.Data.tSkolenia.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

#End Region

#Region "Doplnkove bary a buttony u formulara eventy"
    ''' <summary>
    ''' Lets the base create the new record, then fills it with the same defaults as Load does and
    ''' moves focus to the organization.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()

        'Focusneim do prveh prvkov v zaznami
        NovyZaznam()

        BGridLookUpEditXnoOrganizacia.Focus()

    End Sub

    Private Sub BSimpleButtonVyberUcastnikov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyberUcastnikov.Click

        Dim i As Integer

        Dim navrat As ObneDor.EcoSun.Data.tSkoleniaUcastnici = Nothing
        ' All three inputs are required because they feed the query below; an unset date is
        ' recognised by DateTime.MinValue.
        If ObjektEditSkolenia.DatumVyberuDo = DateTime.MinValue Then
            Info.Vystraha("Pre výber účastníkov je potrebné zadať Výber do dátumu!")
            BDateEditVyberDatumDo.Focus()
            Exit Sub
        End If

        If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) = False Then
            Info.Vystraha("Pre výber účastníkov je potrebné zadať organizáciu!")
            BGridLookUpEditXnoOrganizacia.Focus()
            Exit Sub
        End If

        If MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) = False Then
            Info.Vystraha("Pre výber účastníkov je potrebné zadať školenie!")
            BLookUpEditXnoOpakovaneSkolenie.Focus()
            Exit Sub
        End If

        ' Every current participant is first flagged Zruseny; rows that are not reused in the loop
        ' below are deleted at the end.
        For Each ucastnikskolenia As ObneDor.EcoSun.Data.tSkoleniaUcastnici In ObjektEditSkolenia.UcastniciSkolenia
            ucastnikskolenia.Zruseny = True
        Next

        i = 0

        ' Picks open (Dokoncene False) repeated trainings of the chosen definition, due on or
        ' before the selection date, for persons of the chosen organization.
        Dim OpakovaneSkolenieCol As New XPCollectionSun(EditObject.Session, GetType(ObneDor.EcoSun.Data.tSkolenieOpakovane), CriteriaOperator.Parse("Dokoncene=? And Skolenie=? And Termin<=? AND OsobaSkolena.Organizacia=?", New Object() {False, CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, ObneDor.EcoSun.Data.tCisDefiniciaSkolenia), BDateEditVyberDatumDo.EditValue, BGridLookUpEditXnoOrganizacia.EditValue}))

        Dim skoleniaOid As Guid = ObjektEditSkolenia.Oid

        For Each skolenieOpakovane As ObneDor.EcoSun.Data.tSkolenieOpakovane In OpakovaneSkolenieCol

            navrat = New ObneDor.EcoSun.Data.tSkoleniaUcastnici(EditObject.Session)
            ' A new row is numbered one past the current count: with 3 rows present it gets 4.
            navrat.PoradoveCislo = ObjektEditSkolenia.UcastniciSkolenia.Count + 1
            navrat.OsobaSkolena = skolenieOpakovane.OsobaSkolena
            navrat.DruhSkolenia = skolenieOpakovane.DefDruhuSkolenia.DruhSkolenia
            navrat.SkolenieOpakovane = skolenieOpakovane

            ' A still-flagged row of this record is reused first and keeps its old number.
            ' Example: 3 old rows and 5 matches give 3 reused rows plus new rows numbered 4 and 5.
            Dim skoleniUcastnicOneoffStorno As ObneDor.EcoSun.Data.tSkoleniaUcastnici = ObjektEditSkolenia.UcastniciSkolenia.NajdiObjekt(CriteriaOperator.Parse("Skolenia.Oid=? and Zruseny=?", New Object() {skoleniaOid, True}))

            If skoleniUcastnicOneoffStorno IsNot Nothing Then
                skoleniUcastnicOneoffStorno.Zruseny = False
                skoleniUcastnicOneoffStorno.OsobaSkolena = skolenieOpakovane.OsobaSkolena
                skoleniUcastnicOneoffStorno.DruhSkolenia = skolenieOpakovane.DefDruhuSkolenia.DruhSkolenia
                skoleniUcastnicOneoffStorno.SkolenieOpakovane = skolenieOpakovane
            Else
                ObjektEditSkolenia.UcastniciSkolenia.Add(navrat)
            End If
            ' Counts every match, reused or newly added, so the final message reports 5 in the
            ' example above.
            i += 1
        Next

        'Vymaz priznak zruseny
        Dim b As Boolean = True
        ' Each pass deletes one row that is still flagged; the loop ends once no flagged row is
        ' found. With 3 old rows and 1 match, 2 rows are deleted.
        While b

            Dim SkoleniaUcastnici As ObneDor.EcoSun.Data.tSkoleniaUcastnici = ObjektEditSkolenia.UcastniciSkolenia.NajdiObjekt(CriteriaOperator.Parse("Zruseny=?", New Object() {True}))

            If SkoleniaUcastnici IsNot Nothing Then
                SkoleniaUcastnici.Delete()
            Else
                b = False
            End If

        End While

        Info.Oznam("Počet pridaných záznamov :" + i.ToString)
    End Sub

    Private Sub FieldsFromParentZariadenie()
        If ParentObject IsNot Nothing Then
            ' Exact type check: only a parent whose runtime type is tOrganizacia fills and locks
            ' the organization.
            If ParentObject.GetType() Is GetType(ObneDor.EcoSun.Data.tOrganizacia) Then
                ObjektEditSkolenia.Organizacia = DirectCast(ParentObject, ObneDor.EcoSun.Data.tOrganizacia)
                BGridLookUpEditXnoOrganizacia.EditValue = ObjektEditSkolenia.Organizacia
                BGridLookUpEditXnoOrganizacia.Enabled = False
            End If
        End If
    End Sub

#End Region

#Region "nastavenie objektu na nove zadanie"


    Private Sub NaplnPoliaUlohy()
        ' Every new record gets the activity type named by the constant STR_TypUlohySkolenieVtz.
        ObjektEditSkolenia.PlanAktivita = GetTypAktivityByNazov(ObneDor.EcoSun.Data.Konstanty.STR_TypUlohySkolenieVtz, EditUnitOfWork, True)
        ' Runs after FieldsFromParentZariadenie, so Organizacia ends up holding
        ' SkoleniePreOrganizacia and replaces whatever the parent step wrote.
        ObjektEditSkolenia.Organizacia = ObjektEditSkolenia.SkoleniePreOrganizacia
    End Sub

    Private Sub NovyZaznam()
        Dim vlastnaOrganizacia As ObneDor.EcoSun.Data.tOrganizacia = Nothing

        Dim oid As Guid

        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia IsNot Nothing Then
            oid = CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid
            vlastnaOrganizacia = EditObject.Session.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(CriteriaOperator.Parse("Oid=?", oid))
        End If


        ' For an all-day appointment the span is copied again; otherwise only the all-day check is
        ' set and the times stay as the constructor wrote them.
        If Me.Kalendar = eKalendar.Kalendar And Me.EditMod = EditMod.pridavaNovy Then
            Me.BCheckEditCelodenna.EditValue = Me.SchodzkaHelper.apt.AllDay
            If Me.SchodzkaHelper.apt.AllDay = True Then
                ObjektEditSkolenia.Termin = Me.SchodzkaHelper.apt.Start
                ObjektEditSkolenia.TerminDo = Me.SchodzkaHelper.apt.End
            End If

        End If

        ' Parent fields are set first and task fields second; NaplnPoliaUlohy depends on that
        ' order.
        FieldsFromParentZariadenie()
        NaplnPoliaUlohy()

    End Sub

#End Region


#Region "Pomocne funkcie"

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' Each change of the organization refilters the Prevadzka lookup so that it offers only
        ' entries matching the chosen organization.
        NastavLookupyPodlaOrganizacie()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
    End Sub

#End Region

End Class
End Namespace
