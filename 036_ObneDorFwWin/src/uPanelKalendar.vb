' Builds a calendar panel around a scheduler control, together with a base class for an external
' calendar sync and a small Outlook sync form. On load, unless NechcemNacitavatPohlady is set, the
' panel creates a layout manager bound to the layout lookup. It then applies the start time for
' the active view and wraps the scheduler's header caption service in a custom one. Deleting
' appointments goes through AppointmentDeleting, which resolves the underlying XPO object. If the
' exception chain matches the type-change error, it reinitializes the data source and tries once
' more, then asks for confirmation and checks deletability. The layout is saved when the parent
' form closes, and the Outlook form pairs entries by subject and start.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraScheduler.Services
Imports System.Reflection
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Xpo.DB

''' <summary>
''' User control hosting BSchedulerControl1 and its bar manager; derived panels extend it by
''' overriding DataSourceReinicializacia, RefreshKalendar, RefreshKalendarData and the print
''' methods.
''' </summary>
Public Class uPanelKalendar

    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPanelRozlozenia

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin

    ''' <summary>
    ''' Keeps the scheduler's original service so the custom service can be built on top of it after
    ''' the original is removed from the control.
    ''' </summary>
    Private prevHeaderCaptionService As IHeaderCaptionService
    Private customHeaderCaptionService As CustomHeaderCaptionService

    ''' <summary>
    ''' Holds the directory and file name that SaveControls writes and RestoreControls reads back.
    ''' </summary>
    Private PomObj As OdkladaciObjektPohlad = New OdkladaciObjektPohlad


    ''' <summary>
    ''' Backing field of ToolBarCasZobrazit.
    ''' </summary>
    Private jlToolBarCasZobrazit As Boolean = True
    Private jlToolBarLayoutZobrazit As Boolean = True
	''' <summary>
	''' Application object handed to the Outlook synchronization form.
	''' </summary>
	Public oAplikacia As AplikaciaWin

    ''' <summary>
    ''' Raised whenever the scheduler is about to show its edit form, so the host can react to or
    ''' replace that form through the event arguments.
    ''' </summary>
    Public Event OnShowForm(sender As Object, e As AppointmentFormEventArgs)

    'Verejny pristup k SpravcaRozlozeni
    Public SpravcaRozlozeni As SpravcaRozlozeniPohlad

    ''' <summary>
    ''' Backing field of LayoutNacitany.
    ''' </summary>
    Private _layoutNacitany As Boolean
    ''' <summary>
    ''' Pomocna premenna, ktora indikuje, ze pohlady sa uz nacitali
    ''' </summary>
    Public Property LayoutNacitany As Boolean
        Get
            Return _layoutNacitany
        End Get
        Set(value As Boolean)
            _layoutNacitany = value
        End Set
    End Property

    Public Property ToolBarCasZobrazit As Boolean
        Get
            Return jlToolBarCasZobrazit
        End Get
        Set(value As Boolean)
            jlToolBarCasZobrazit = value
        End Set
    End Property

    ''' <summary>
    ''' When True, Load creates no SpravcaRozlozeni and hides the layout picker; CloseAndSave then
    ''' has nothing to save.
    ''' </summary>
    Private _NechcemNacitavatPohlady As Boolean = False

    ''' <summary>
    ''' Indikuje, preco sa ma udrzovat uzivatelske rozlozenie pohladov
    ''' </summary>
    Public Property NechcemNacitavatPohlady As Boolean
        Get
            Return _NechcemNacitavatPohlady
        End Get
        Set(value As Boolean)
            _NechcemNacitavatPohlady = value
        End Set
    End Property

    ''' <summary>
    ''' When True, AppointmentDeleting skips the yes/no question and goes straight to the
    ''' deletability check.
    ''' </summary>
    Public NepytatSaPriDeleted As Boolean = False

    ''' <summary>
    ''' Cache mapping a user Oid (as a string) to its login name, filled lazily by GetLoginMeno.
    ''' </summary>
    Public ZoznamObjektov As Dictionary(Of String, String)

    ''' <summary>
    ''' Set from outside; while it is Nothing the Google calendar button does nothing.
    ''' </summary>
    Public oGoogleKalendar As GoogleKalendarFw

    Public ReadOnly Property lpanelName As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Always an empty prefix for this panel.
    ''' </summary>
    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return ""
        End Get
    End Property

    Public Sub NaplnResourceZdroj()

        Dim pol As DevExpress.XtraEditors.Controls.ImageComboBoxItem
        Dim Resc As Resource
        Dim j As Integer
        Dim i As Integer


    End Sub

    Private Sub BarButtonItemUlozitAko_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlozitAko.ItemClick
    End Sub
    Private Sub BarButtonItemPrednastavene_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrednastavene.ItemClick
    End Sub

    ''' <summary>
    ''' All setup is skipped in design mode, so the designer never touches application data or the
    ''' layout manager.
    ''' </summary>
    Private Sub uPanelKalendar_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not Systemove.IsDesignMode Then

            ' Assigning the WithEvents field hooks the parent form's FormClosing, which makes
            ' CloseAndSave run when the form closes.
            oParentForm = Me.ParentForm

            If Not NechcemNacitavatPohlady Then
                'Inicializacia SpravcaRozlozeni
                SpravcaRozlozeni = New SpravcaRozlozeniPohlad(Me)

                'Naplnic RepositoryLookUpEditRozlozenia
                SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryLookUpEditRozlozenia, BarEditItemRozlozenie)
            End If


            ' Applies the start-time settings to the view active at load; later view switches
            ' reach SetViewStartTime through ActiveViewChanged.
            SetViewStartTime()

            ' The resource selector is always hidden here.
            BarEditItemZdroj.Visibility = BarItemVisibility.Never

            If Not NechcemNacitavatPohlady Then
                BarEditItemRozlozenie.Visibility = BarItemVisibility.Always
            Else
                BarEditItemRozlozenie.Visibility = BarItemVisibility.Never
            End If


            CreateCustomerService()

            ' Only when the Obvofen flag is set and the application type is not GC are the three
            ' group-by buttons inserted at fixed positions 13, 14 and 15. BeginGroup on the first
            ' one starts a visual group holding none, date and resource grouping.
            If oAplikaciaData.SpolocneAppData.Obvofen AndAlso oAplikaciaData.ROT.Aplikacia <> eAplikaciaTyp.GC Then
                Dim jlItemLink As BarItemLink = ViewSelectorBar2.ItemLinks.Insert(13, GroupByNoneItem1)
                jlItemLink.BeginGroup = True
                ViewSelectorBar2.ItemLinks.Insert(14, GroupByDateItem1)
                ViewSelectorBar2.ItemLinks.Insert(15, GroupByResourceItem1)
            End If

        End If

    End Sub

    Public Sub CreateCustomerService()
        CreateHeaderCaptionService()
    End Sub

    ''' <summary>
    ''' Swaps the scheduler's header caption service for a wrapper around the original one.
    ''' </summary>
    Public Sub CreateHeaderCaptionService()
        ' Remove the existing HeaderCaption service
        ' and add a custom one.
        prevHeaderCaptionService = CType(BSchedulerControl1.GetService(GetType(IHeaderCaptionService)), IHeaderCaptionService)
        customHeaderCaptionService = New CustomHeaderCaptionService(prevHeaderCaptionService)
        BSchedulerControl1.RemoveService(GetType(IHeaderCaptionService))
        BSchedulerControl1.AddService(GetType(IHeaderCaptionService), customHeaderCaptionService)
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BSchedulerControl1_ActiveViewChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSchedulerControl1.ActiveViewChanged
        SetViewStartTime()
    End Sub

    ''' <summary>
    ''' Only Day and WorkWeek views are adjusted; other view types keep their settings. For example,
    ''' at 14:35 Now.Hour is 14, so the top visible row becomes 14:00, and work time is fixed to
    ''' 8:00–17:00.
    ''' </summary>
    Protected Overridable Sub SetViewStartTime()
        If BSchedulerControl1.ActiveViewType = SchedulerViewType.Day Then
            BSchedulerControl1.DayView.TopRowTime = TimeSpan.FromHours(Now.Hour)
            BSchedulerControl1.DayView.AllDayAreaScrollBarVisible = True
            BSchedulerControl1.DayView.WorkTime = New TimeOfDayInterval(New TimeSpan(8, 0, 0), New TimeSpan(17, 0, 0))
        End If

        If BSchedulerControl1.ActiveViewType = SchedulerViewType.WorkWeek Then
            BSchedulerControl1.WorkWeekView.TopRowTime = TimeSpan.FromHours(Now.Hour)
            BSchedulerControl1.WorkWeekView.AllDayAreaScrollBarVisible = True
            BSchedulerControl1.WorkWeekView.WorkTime = New TimeOfDayInterval(New TimeSpan(8, 0, 0), New TimeSpan(17, 0, 0))
        End If
    End Sub

    ''' <summary>
    ''' Commits every pending change in the given unit of work; the storage, event arguments and
    ''' edit mode take no part in it.
    ''' </summary>
    Public Shared Sub AppointmentSave(luow As UnitOfWorkSun, lSchedulerStorage As SchedulerStorage, e As DevExpress.XtraScheduler.PersistentObjectsEventArgs, lEditMod As Integer)
        luow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Like AppointmentSave, this commits the whole unit of work after appointments are deleted.
    ''' </summary>
    Public Shared Sub AppointmentsDeleted(luow As UnitOfWorkSun, lSchedulerStorage As SchedulerStorage, e As DevExpress.XtraScheduler.PersistentObjectsEventArgs)
        luow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Zisti, ci vyskytla sa chyba napr. pri pracu s kalendarom, kdy sa snazi zmenit typ ulohy
    ''' </summary>
    Public Shared Function JeChybaZmenyTypuUlohy(ex As Exception) As Boolean
        ' prechadza aj vnorene vynimky
        Dim checkex As Exception = ex
        ' Walks the exception and each of its inner exceptions until the chain ends.
        Do While checkex IsNot Nothing
            Dim Msg As String = checkex.Message
            If Msg IsNot Nothing Then
                ' All three fragments must appear, compared without case. A message containing the
                ' compound-key text and tUloha but not tPorucha does not match, and the loop moves
                ' on to the inner exception.
                If Msg.IndexOf("Compound key must not reference a type that has descendants", StringComparison.OrdinalIgnoreCase) >= 0 AndAlso
                   Msg.IndexOf("tUloha", StringComparison.OrdinalIgnoreCase) >= 0 AndAlso
                   Msg.IndexOf("tPorucha", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    Return True
                End If
            End If
            checkex = checkex.InnerException
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Cancels the delete unless the appointment maps to an XPObjectObneDor, the user confirms
    ''' (when asked) and the object allows deletion.
    ''' </summary>
    Public Sub AppointmentDeleting(luow As UnitOfWorkSun, lSchedulerStorage As SchedulerStorage, e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs)

        Dim XpoUloha As XPObjectObneDor = Nothing

        Try
            ' TryCast yields Nothing when the source object is of another type, which leads to
            ' cancelling below.
            XpoUloha = TryCast(e.Object.GetSourceObject(lSchedulerStorage), XPObjectObneDor)
        Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
            ' chyba databazy Compound key must not reference a type that has descendants
            DataSourceReinicializacia()
            ' Single retry after the derived class rebuilds its data source; a second failure is
            ' not caught here and propagates.
            XpoUloha = TryCast(e.Object.GetSourceObject(lSchedulerStorage), XPObjectObneDor)
        End Try

        If XpoUloha Is Nothing Then
            e.Cancel = True
        Else
            If NepytatSaPriDeleted = False Then
                ' Declining the confirmation cancels the delete before any handler is attached.
                If Not Info.Yn(String.Format(My.Resources.Vymazať_záznam_0, XpoUloha.LogString)) Then
                    e.Cancel = True
                    Return
                End If
            End If
            ' Lets delete warnings raised by the object during the checks be shown; the Finally
            ' block detaches the handler, so repeated deletes do not stack handlers.
            AddHandler XpoUloha.DeleteOznam, AddressOf uPanelGrid.ZobrazenieVystrahyDelete
            Try
                ' When deletion is allowed, the object's references are switched off before the
                ' storage removes it; otherwise the delete is cancelled.
                If XpoUloha.PovolenyDelete Then
                    XpoUloha.VypniReferenciePredDelete()
                Else
                    e.Cancel = True
                End If
            Finally
                RemoveHandler XpoUloha.DeleteOznam, AddressOf uPanelGrid.ZobrazenieVystrahyDelete
            End Try
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Moves the visible range to today.
        BSchedulerControl1.GoToToday()
    End Sub
    Private Sub BSchedulerControl1_EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs) Handles BSchedulerControl1.EditAppointmentFormShowing
        RaiseEvent OnShowForm(sender, e)
    End Sub

    Private Sub BSchedulerControl1_InitAppointmentDisplayText(sender As Object, e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs) Handles BSchedulerControl1.InitAppointmentDisplayText

    End Sub

    ''' <summary>
    ''' Selected index 0, 1 or 2 maps to no grouping, grouping by date or grouping by resource; any
    ''' other index leaves the grouping unchanged.
    ''' </summary>
    Private Sub RepositoryItemComboBox1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles RepositoryItemZdroj.EditValueChanged
        Select Case CType(sender, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex
            Case 0
                BSchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.None
            Case 1
                BSchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Date
            Case 2
                BSchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        End Select
    End Sub

    Private Sub BarButtonItemSynchronizaciaOutlook_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSynchronizaciaOutlook.ItemClick
        ' Reloads data first so the synchronization works on current appointments.
        RefreshKalendarData()

        Dim lSynchronizaciaOutlook As frmSynchronizaciaOutlook = New frmSynchronizaciaOutlook(Me.BSchedulerControl1.Storage, oAplikacia)
        ' Modal with the panel's parent form as owner; the call returns only after the dialog
        ' closes.
        lSynchronizaciaOutlook.ShowDialog(Me.ParentForm)
        lSynchronizaciaOutlook = Nothing
    End Sub

    Private Sub BarButtonVyberDna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberDna.ItemClick

        Dim lItemTyp As Type = GetType(BarEditItemLink)
        Dim lItemProperty As PropertyInfo = lItemTyp.GetProperty("LinkViewInfo", BindingFlags.GetProperty Or BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim lLinkViewInfo As DevExpress.XtraBars.ViewInfo.BarButtonLinkViewInfo = CType(lItemProperty.GetValue(TryCast(e.Link, BarButtonItemLink), Nothing), DevExpress.XtraBars.ViewInfo.BarButtonLinkViewInfo)

        Dim l_point As Point = Me.PointToScreen(New Point(MousePosition.X, MousePosition.Y))
        ' Opens the day picker modally for this scheduler at the computed point.
        Dim lVyberDna As frmVyberDna = New frmVyberDna(Me.BSchedulerControl1, l_point)
        lVyberDna.ShowDialog()

    End Sub


    Private Sub BarButtonRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
        RefreshKalendarData()
    End Sub

    ''' <summary>
    ''' Obnovi zobrazovane data
    ''' </summary>
    Public Overridable Sub RefreshKalendarData()

        Try
            ' With pessimistic locking on the session, the identity map is dropped so Reload
            ' fetches fresh object state instead of reusing cached objects.
            If CType(CType(CType(BSchedulerControl1.Storage.Appointments, DevExpress.XtraScheduler.PersistentObjectStorage(Of DevExpress.XtraScheduler.Appointment)).DataSource, XPCollection).Session, UnitOfWorkSun).PesimistickeZamykanie Then
                CType(CType(BSchedulerControl1.Storage.Appointments, DevExpress.XtraScheduler.PersistentObjectStorage(Of DevExpress.XtraScheduler.Appointment)).DataSource, XPCollection).Session.DropIdentityMap()
            End If
            CType(CType(BSchedulerControl1.Storage.Appointments, DevExpress.XtraScheduler.PersistentObjectStorage(Of DevExpress.XtraScheduler.Appointment)).DataSource, XPCollection).Reload()
        Catch ex As InvalidOperationException When JeChybaZmenyTypuUlohy(ex)
            DataSourceReinicializacia()
        End Try

    End Sub

    Public Overridable Sub BarButtonTlac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTlac.ItemClick

        ' Without the printing library available, only a warning is shown.
        If Not BSchedulerControl1.IsPrintingAvailable Then
            Info.Zakaz(My.Resources.Chýba_knižnica_DevExpress_Xtra)
        Else

            TlacKalendar()
        End If

    End Sub

    Public Overridable Sub TlacKalendar()

        ' Fonts and top and bottom margins of the daily print style are reset on every call,
        ' before the preview opens.
        Dim l_daily As DailyPrintStyle = CType(BSchedulerControl1.PrintStyles(SchedulerPrintStyleKind.Daily), DailyPrintStyle)
        l_daily.AppointmentFont = New Font("Arial", 8)
        l_daily.PageSettings.Margins.Top = 75
        l_daily.PageSettings.Margins.Bottom = 75
        l_daily.HeadingsFont = New Font("Times New Roman", 12)

        BSchedulerControl1.ShowPrintPreview()

    End Sub

    Public ReadOnly Property lparenform As Form
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return BarManagerKalendar
        End Get
    End Property

    ''' <summary>
    ''' An empty or null file name saves nothing; otherwise the directory and file are stored in
    ''' PomObj and written.
    ''' </summary>
    Public Overridable Sub SaveControls(ByVal AkySubor As String, NameDir As String)

        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Adresar = NameDir
            PomObj.Subor = AkySubor
            PomObj.Uloz()
        End If

    End Sub

    Public Overridable Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)

        ' NameDir is updated only when the file name is non-empty and the file exists and is
        ' loaded; otherwise the caller's value stays.
        If Not String.IsNullOrEmpty(AkySubor) Then

            PomObj.Subor = AkySubor

            ' The existence check uses PomObj.Subor as it reads after the assignment above.
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then

                PomObj.Nacitaj()

                NameDir = PomObj.Adresar

            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves the current selection first and then writes the layout XML to the current file, so the
    ''' XML holds the selection just stored.
    ''' </summary>
    Public Sub CloseAndSave()
        If SpravcaRozlozeni IsNot Nothing Then
            SpravcaRozlozeni.SavetoVybranuHodnotu()
            SpravcaRozlozeni.SaveToXml(SpravcaRozlozeni.AktualnyXmlSubor, False)
        End If
    End Sub
    Private WithEvents oParentForm As bXtraForm

    Private Sub oParentForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles oParentForm.FormClosing
        CloseAndSave()
    End Sub

    Private Sub BSchedulerControl1_PopupMenuShowing(sender As Object, e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles BSchedulerControl1.PopupMenuShowing

        ' Only the time ruler's menu loses its new-appointment and new-all-day-event items; other
        ' menus stay unchanged.
        If e.Menu.Id = SchedulerMenuItemId.RulerMenu Then
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAppointment)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' CType requires the appointments' data source to be an XPCollectionSun; any other type
        ' raises an InvalidCastException.
        uPanelGrid.InfoCtrlS(BSchedulerControl1.Storage.Appointments.DataSource, oAplikaciaData, (CType(BSchedulerControl1.Storage.Appointments.DataSource, XPCollectionSun).iObjectClassInfo.ClassType), Nothing, True)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGoogleKalendar.ItemClick
        GoogleKalendar()
    End Sub

    Private Sub GoogleKalendar()
        If oGoogleKalendar IsNot Nothing Then
            oGoogleKalendar.SpustiOknoSynchronizacie()
        End If
    End Sub

    Private Sub SchedulerControl1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BSchedulerControl1.KeyDown

        ' Both flags are Booleans, so And is a logical AND here; Ctrl+Shift+P opens a non-modal
        ' property window for the scheduler.
        If (e.Control And e.Shift) = True Then
            If e.KeyCode = Keys.P Then
                Dim NoveOkno As New PropertyFormSun(oAplikaciaWin, BSchedulerControl1)
                NoveOkno.Show()
            End If
        End If
    End Sub

    Private Sub BSchedulerControl1_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles BSchedulerControl1.VisibleIntervalChanged

    End Sub

    ''' <summary>
    ''' Returns an empty string unless the appointment's ResourceId is a Guid found in the user
    ''' cache.
    ''' </summary>
    Public Function GetLoginMeno(lAppointment As DevExpress.XtraScheduler.Appointment) As String
        GetLoginMeno = ""
        If lAppointment.ResourceId.GetType() Is GetType(Guid) Then

            ' The cache is queried when it is missing or empty. If the query finds no users, the
            ' cache stays empty and the query runs again on the next call.
            If ZoznamObjektov Is Nothing OrElse ZoznamObjektov.Count = 0 Then
                Dim luow As UnitOfWorkSun = New UnitOfWorkSun(Me.oAplikaciaData)
                ZoznamObjektov = New Dictionary(Of String, String)


                ' Groups users by Oid and login name; the ContainsKey check keeps only the first
                ' name for any Oid that appears twice.
                Dim ZoznamUzivatelov = From pol In New XPQuery(Of tUzivatel)(luow) Group By pol.Oid, pol.LoginMeno Into sOid = Max(pol.Oid) Select Oid, LoginMeno

                For Each pola In ZoznamUzivatelov.ToList
                    If Not ZoznamObjektov.ContainsKey(pola.Oid.ToString) Then
                        Try
                            ZoznamObjektov.Add(pola.Oid.ToString, pola.LoginMeno)
                        Catch ex As Exception
                        End Try
                    End If
                Next

            End If

            If Not ZoznamObjektov Is Nothing Then
                ' The key is the Guid's ToString form, the same form used for the Oid keys when
                ' the cache was filled.
                If ZoznamObjektov.ContainsKey(lAppointment.ResourceId.ToString) Then
                    GetLoginMeno = ZoznamObjektov.Item(lAppointment.ResourceId.ToString)
                End If
            End If


        End If
        Return GetLoginMeno
    End Function

    ''' <summary>
    ''' Empty here; derived panels override it, and it runs whenever the resource selection changes.
    ''' </summary>
    Public Overridable Sub RefreshKalendar()


    End Sub

    Private Sub BarEditItemResourcesComboBoxControlOld_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BarEditItemResources.EditValueChanged
        RefreshKalendar()

    End Sub

    Private Sub BarButtonItemDelete_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDelete.ItemClick
        ' Deletes every selected appointment through the scheduler.
        BSchedulerControl1.DeleteSelectedAppointments()

    End Sub

    Private Sub BarButtonItemOprava_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOprava.ItemClick
        Dim selApp As DevExpress.XtraScheduler.Appointment = Nothing
        ' Only the first selected appointment is opened for editing; with no selection nothing
        ' happens.
        If BSchedulerControl1.SelectedAppointments.Count > 0 Then
            selApp = BSchedulerControl1.SelectedAppointments(0)
            BSchedulerControl1.ShowEditAppointmentForm(selApp)
        End If
    End Sub

    ''' <summary>
    ''' reimplementuje sa v potomkovi, ak je to nevyhnutne
    ''' </summary>
    Public Overridable Sub DataSourceReinicializacia()

    End Sub

End Class

''' <summary>
''' Base of a calendar synchronisation joined to a calendar panel: it keeps the application and the
''' panel, and SpustiOknoSynchronizacie opens the derived class's synchronisation window.
''' </summary>
Public Class GoogleKalendarFw
    Public ReadOnly AplikaciaWin As AplikaciaWin
    Public ReadOnly PanelKalendar As uPanelKalendar

    Public Sub New(lAplikaciaWin As AplikaciaWin, lPanelKalendar As uPanelKalendar)
        AplikaciaWin = lAplikaciaWin
        PanelKalendar = lPanelKalendar
    End Sub

    ''' <summary>
    ''' Does nothing here; the panel's Google calendar button calls this, and derived classes open
    ''' their window.
    ''' </summary>
    Public Overridable Sub SpustiOknoSynchronizacie()
    End Sub
End Class

''' <summary>
''' Synchronizes the calendar's appointments with the Outlook calendar: each appointment Outlook
''' lacks is written there, and each Outlook item the calendar lacks is added to it. Two entries are
''' the same when subject and start agree.
''' </summary>
Public Class frmSynchronizaciaOutlook
    Inherits System.Windows.Forms.Form

    Private ReadOnly oStorage As DevExpress.XtraScheduler.SchedulerStorage
    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly lblStav As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
    ''' <summary>
    ''' Clicking runs Synchronizuj and writes the outcome into lblStav.
    ''' </summary>
    Private WithEvents cmdSynchronizovat As New Button With {.Text = "Synchronizovať", .Dock = DockStyle.Bottom, .Height = 30}

    Public Sub New(lStorage As DevExpress.XtraScheduler.SchedulerStorage, lAplikaciaWin As AplikaciaWin)
        oStorage = lStorage
        oAplikaciaWin = lAplikaciaWin
        Text = "Synchronizácia s Outlook"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(360, 160)
        Controls.Add(lblStav)
        Controls.Add(cmdSynchronizovat)
    End Sub

    ''' <summary>
    ''' Returns False when Outlook cannot be reached; the counts say how many entries went each way.
    ''' </summary>
    Public Function Synchronizuj(ByRef Exportovane As Integer, ByRef Importovane As Integer) As Boolean
        Dim Kalendar As Microsoft.Office.Interop.Outlook.MAPIFolder
        Try
            ' Any failure to reach Outlook's default calendar returns False, leaving both counts
            ' unchanged.
            Kalendar = New Microsoft.Office.Interop.Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar)
        Catch
            Return False
        End Try
        ' OfType keeps only appointment items from the Outlook folder.
        Dim VOutlooku As List(Of Microsoft.Office.Interop.Outlook.AppointmentItem) = Kalendar.Items.OfType(Of Microsoft.Office.Interop.Outlook.AppointmentItem)().ToList()
        ' Both lists are snapshots taken before either loop, so items created in one direction are
        ' not matched again in the other. For example, calendar {A at 9:00} and Outlook {B at
        ' 10:00} give one export and one import.
        Dim VKalendari As List(Of DevExpress.XtraScheduler.Appointment) = oStorage.Appointments.ToList()
        For Each A In VKalendari
            ' The Outlook snapshot is not updated inside this loop, so two calendar entries with
            ' the same subject and start are both exported.
            If Not VOutlooku.Any(Function(o) o.Subject = A.Subject AndAlso o.Start = A.Start) Then
                Dim N = CType(Kalendar.Items.Add(Microsoft.Office.Interop.Outlook.OlItemType.olAppointmentItem), Microsoft.Office.Interop.Outlook.AppointmentItem)
                N.Subject = A.Subject
                N.Start = A.Start
                N.End = A.End
                N.Body = A.Description
                N.Location = A.Location
                N.AllDayEvent = A.AllDay
                N.Save()
                ' The counts are increased, never reset, so the caller passes in zero.
                Exportovane += 1
            End If
        Next
        For Each O In VOutlooku
            If Not VKalendari.Any(Function(a) a.Subject = O.Subject AndAlso a.Start = O.Start) Then
                ' Adds a new scheduler appointment with Outlook's start, end and subject, then
                ' copies body, location and all-day flag.
                oStorage.Appointments.Add(New DevExpress.XtraScheduler.Appointment(O.Start, O.End, O.Subject) With {.Description = O.Body, .Location = O.Location, .AllDay = O.AllDayEvent})
                Importovane += 1
            End If
        Next
        Return True
    End Function

    Private Sub cmdSynchronizovat_Click(sender As Object, e As EventArgs) Handles cmdSynchronizovat.Click
        ' Both counters start at zero, as Synchronizuj requires.
        Dim Exportovane, Importovane As Integer
        If Synchronizuj(Exportovane, Importovane) Then
            lblStav.Text = String.Format("Do Outlooku: {0}, z Outlooku: {1}", Exportovane, Importovane)
        Else
            lblStav.Text = "Outlook nie je dostupný."
        End If
    End Sub
End Class
