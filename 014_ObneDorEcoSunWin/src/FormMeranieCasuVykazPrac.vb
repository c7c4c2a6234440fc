' Records work entries (tPraca) for the current user. The user picks an organization, a case and,
' when Bukna is off, a task in three linked lookups. The start time is either measured with Stopky
' or paired with an end time entered by hand. Saving validates the input, fills the entry, commits
' the shared Uow and prepares a fresh entry. Closing only minimizes the form to its tray icon
' until OknoZatvorit allows a real close. A timer keeps the duration and title current, and the
' time modes are saved per user on close and restored on load.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Aplikacia: Meranie casu<br/>
''' Pouziva sa na vykazovanie prace.
''' </summary>
Public Class FormMeranieCasuVykazPrac : Inherits bXtraForm

    ''' <summary>
    ''' Hodnoty pre eRezimZadavaniaCasu. Nemenit, ukladaju sa do xml<br/>
    ''' nemenit ani poradie, neprisposobuje sa radionGroup<br/>
    ''' description = text do radiogroupu<br/>
    ''' DescriptionEn = text do comba grid designeru
    ''' </summary>
    Private Enum eRezimZadavaniaCasu

        ''' <summary>
        ''' The enum's integer values are what NastavenieUloz writes (Meranie = 0, Manualne = 1).
        ''' Meranie is also the default value of RezimZadavaniaCasu, so the form starts in measuring
        ''' mode until NastavenieNacitaj says otherwise.
        ''' </summary>
        <DescriptionEN("Time tracking")> Meranie    ' text do radioGroupu
        <DescriptionEN("Manual")> Manualne

    End Enum

    ''' <summary>
    ''' Hodnoty pre eRezimKoncaCasu. Nemenit, ukladaju sa do xml<br/>
    ''' description = text do radiogroupu<br/>
    ''' DescriptionEn = text do comba grid designeru
    ''' </summary>
    Private Enum eRezimKoncaCasu

        ''' <summary>
        ''' The persisted ZadavanieKonca value does not follow these integers: NastavenieUloz writes
        ''' 0 for Manualny and 1 for Aktualny, and NastavenieNacitaj reads 1 as Aktualny.
        ''' </summary>
        <DescriptionEN("Current")> Aktualny
        <DescriptionEN("Manual")> Manualny

    End Enum
    ''' <summary>
    ''' This unit of work is supplied by the caller and shared by all lookups, new entries and
    ''' history rows, so CommitChanges commits everything pending in it.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' This flag is set only by OknoZatvorit. Otherwise FormClosing cancels the close and minimizes
    ''' the form.
    ''' </summary>
    Private PovolitClose As Boolean
    ''' <summary>
    ''' Once this is true, OknoZobrazit and OknoZatvorit both return at once, so the settings are
    ''' saved and Close is requested only once.
    ''' </summary>
    Private Zahodene As Boolean
    ''' <summary>
    ''' Several EditValueChanged handlers check this flag, so values written during construction and
    ''' Load do not reset Stopky or start the lookup cascade.
    ''' </summary>
    Private BolLoad As Boolean
    Private RezimZadavaniaCasu As eRezimZadavaniaCasu
    Private RezimKoncaCasu As eRezimKoncaCasu = eRezimKoncaCasu.Manualny
    ''' <summary>
    ''' When true, the end time follows the live clock: VratCasKonca returns Now.TimeOfDay and the
    ''' editor shows KoniecCasuNowText.
    ''' </summary>
    Private JeKoniecCasuNow As Boolean = False
    Private ReadOnly KoniecCasuNowText As String = """Teraz"""
    Private WithEvents Stopky As New Stopky

    Property EditObject As tPraca
    Property EditCollection As XPCollectionSun

    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' AplikaciaData comes from the base form and is cast each time the property is read.
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

#Region "nastavenia"

    ''' <summary>
    ''' The two properties hold the enum values as integers so they can be written to and read from
    ''' the xml file.
    ''' </summary>
    Private Class clsNastaveniaRezimov : Inherits Nastavenia

        Public Property ZadavanieCasu As Integer
        Public Property ZadavanieKonca As Integer

    End Class

    Private _NastaveniaRezimov As clsNastaveniaRezimov
    Private ReadOnly Property NastaveniaRezimov As clsNastaveniaRezimov
        Get
            ' The settings object and its file path are created on first use and reused
            ' afterwards. Each user has their own file under LayNew.Cesta.
            If _NastaveniaRezimov Is Nothing Then
                _NastaveniaRezimov = New clsNastaveniaRezimov

                _NastaveniaRezimov.Subor = IO.Path.Combine(LayNew.Cesta, $"hodnoty_{AplikaciaData.IDAktUzivatel}\rezimy.xml")
            End If
            Return _NastaveniaRezimov
        End Get
    End Property

    Private _Bukna As Boolean
    Private _BuknaUzNacitane As Boolean
    ''' <summary>
    ''' The value is read from ADE once and cached. _BuknaUzNacitane separates "not read yet" from a
    ''' cached False.
    ''' </summary>
    Private ReadOnly Property Bukna As Boolean
        Get
            If _BuknaUzNacitane Then
                Return _Bukna
            Else
                _Bukna = ADE.SpolocneAppData.Bukna
                _BuknaUzNacitane = True
                Return _Bukna
            End If
        End Get
    End Property

#End Region

#Region "konstruktor"

    Public Sub New()
        InitializeComponent()

        ' len aby fungoval designer
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before Binding, because Binding sets data sources on the
    ''' designer-created lookups. Binding also runs before Load, so the lookups already have queries
    ''' when NovyZaznam refreshes them.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pUow As UnitOfWorkEcoSun)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Icon = My.Resources.MeranieCasuVykazPrace16

        Uow = pUow
        Binding()
        NastavFarbuSpisu()
    End Sub

#End Region

    ''' <summary>
    ''' Restores the form from the minimized state that FormClosing leaves it in, or shows it again
    ''' if it is hidden.
    ''' </summary>
    Public Sub OknoZobrazit()
        If Zahodene Then Exit Sub

        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        If Not Visible Then Show()
        BringToFront()
        Activate()
    End Sub

    ''' <summary>
    ''' Settings are saved before PovolitClose is raised, so the FormClosing handler that runs
    ''' inside Close does a real close.
    ''' </summary>
    Public Sub OknoZatvorit()
        If Zahodene Then Exit Sub

        NastavenieUloz()
        PovolitClose = True
        Zahodene = True
        WindowState = FormWindowState.Normal
        Close()
    End Sub

    ''' <summary>
    ''' Alt+S and Ctrl+Enter act through the same button clicks as the mouse. For these two
    ''' combinations the handlers set the flag, so the base receives an empty message instead of the
    ''' key press.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim lVyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Alt Or Keys.S
                BoloStlaceneAlt_S(lVyprazdnitBuffer)
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrl_Enter(lVyprazdnitBuffer)
        End Select

        If lVyprazdnitBuffer Then msg = Nothing

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BoloStlaceneAlt_S(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonStartStop.PerformClick()
    End Sub

    Private Sub BoloStlaceneCtrl_Enter(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonUlozit.PerformClick()
    End Sub

    ''' <summary>
    ''' Order matters here. NovyZaznam and the design setup (including restoring saved modes) run
    ''' before BolLoad is set, so their value changes skip the guarded handlers. Only then does the
    ''' redraw timer start.
    ''' </summary>
    Private Sub FormMeranieCasuVykazPrac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializaciaData()
        InicializaciaDesign()
        BolLoad = True
        BTimerPrekreslitVsetko.Start()
    End Sub

    ''' <summary>
    ''' Both the window's close box and BSimpleButtonSkryt end up here and only minimize. On a
    ''' permitted close, the timer is stopped and the tray icon is hidden and disposed so it does
    ''' not stay in the tray.
    ''' </summary>
    Private Sub FormMeranieCasuVykazPrac_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not PovolitClose Then
            e.Cancel = True
            WindowState = FormWindowState.Minimized
        Else
            BTimerPrekreslitVsetko.Stop()
            Try
                NotifyIconMeranieCasu.Visible = False
                NotifyIconMeranieCasu.Dispose()
            Catch
            End Try
        End If
    End Sub

    Private Sub BTimerPrekreslitVsetko_Tick(sender As Object, e As EventArgs) Handles BTimerPrekreslitVsetko.Tick
        ' While the form is hidden or minimized nothing is redrawn. The display catches up on the
        ' first tick after the form is restored.
        If IsDisposed OrElse Disposing OrElse Not Created OrElse Not Visible OrElse WindowState = FormWindowState.Minimized Then Exit Sub

        Try
            PrekreslitVsetko()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a left double-click on the tray icon restores the window.
    ''' </summary>
    Private Sub NotifyIconMeranieCasu_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIconMeranieCasu.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            OknoZobrazit()
        End If
    End Sub

    Private Sub ToolStripMenuItemZobrazit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemZobrazit.Click
        OknoZobrazit()
    End Sub

    Private Sub ToolStripMenuItemKoniec_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemKoniec.Click
        OknoZatvorit()
    End Sub

    Private Sub BRadioGroupRezim_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupRezim.EditValueChanged
        PrepniRezimVstupu()
    End Sub

    ''' <summary>
    ''' StartStop toggles the measurement. While it runs, the start button is disabled and the save
    ''' button reads as stop-and-save, so measuring ends through saving. The mode and time editors
    ''' are locked so they cannot change during a measurement.
    ''' </summary>
    Private Sub BSimpleButtonStartStop_Click(sender As Object, e As EventArgs) Handles BSimpleButtonStartStop.Click
        Stopky.StartStop()

        If Stopky.Spustene Then
            ' New Date(ticks) keeps only the time of day on the minimum date, e.g. 14:30:05
            ' becomes 0001-01-01 14:30:05. UlozitZaznam later adds that time to today's date.
            If RezimZadavaniaCasu = eRezimZadavaniaCasu.Meranie Then BTimeEditCasZaciatok.Time = New Date(Now.TimeOfDay.Ticks)
            BSimpleButtonStartStop.Enabled = False
            BSimpleButtonUlozit.Text = My.Resources.Pro_FormMeranieCasuVykazPrac_StopAUlozit
        Else
            BSimpleButtonStartStop.Enabled = True
            BSimpleButtonUlozit.Text = My.Resources.Pro_FormMeranieCasuVykazPrac_Ulozit
        End If

        BRadioGroupRezim.Enabled = Not Stopky.Spustene
        BTimeEditCasZaciatok.Enabled = Not Stopky.Spustene
        BTimeEditCasKoniec.Enabled = Not Stopky.Spustene
        BTimeEditTrvanie.Enabled = Not Stopky.Spustene
    End Sub

    ''' <summary>
    ''' The Left button fills the start time with the current time.
    ''' </summary>
    Private Sub BTimeEditCasZaciatok_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTimeEditCasZaciatok.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
            BTimeEditCasZaciatok.EditValue = Now
        End If
    End Sub

    ''' <summary>
    ''' The end editor's buttons switch among three states. Left sets a one-off current time. Plus
    ''' switches to live "now" mode. OK returns to manual entry. JeKoniecCasuNow is cleared first,
    ''' so every branch except Plus leaves live mode.
    ''' </summary>
    Private Sub BTimeEditCasKoniec_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTimeEditCasKoniec.ButtonClick
        Dim [lET] As bTimeEdit = sender

        JeKoniecCasuNow = False

        Select Case e.Button.Kind

            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Left
                [lET].EditValue = Now

            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Plus   ' vyber aktualny cas

                RezimKoncaCasu = eRezimKoncaCasu.Aktualny

                ' zmen rezim na zadane casu
                ' vsetky tlacitka vypni okrem tohto
                For Each lButtonUzivatela As DevExpress.XtraEditors.Controls.EditorButton In [lET].Properties.Buttons
                    lButtonUzivatela.Enabled = False
                Next
                ' The clicked button is re-enabled after all buttons were disabled, so the user
                ' can click it again (now as OK) to leave live mode.
                e.Button.Enabled = True

                ' zmen tlacitko - aby zmenilo obrazok -
                e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK

                ' uprav text v cas konca
                NastavKoniecCasuNaNow()

                JeKoniecCasuNow = True

                ' Focus is moved off the end editor because VypocitajZobrazTrvanie skips
                ' recalculation while either time editor is active.
                BMemoEditPopis.Select()

            Case DevExpress.XtraEditors.Controls.ButtonPredefines.OK   ' vyber manualne casu

                RezimKoncaCasu = eRezimKoncaCasu.Manualny

                For Each lButtonUzivatela As DevExpress.XtraEditors.Controls.EditorButton In [lET].Properties.Buttons
                    lButtonUzivatela.Enabled = True
                Next

                e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus

                ' Back in manual entry, the date-time mask and the HH:mm:ss edit format are set
                ' again, and the value starts from the current time.
                [lET].Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                [lET].Properties.EditMask = "HH:mm:ss"
                [lET].EditValue = Now
        End Select
    End Sub

    ''' <summary>
    ''' Only the displayed text changes. EditValue still holds the time set when live mode was
    ''' entered.
    ''' </summary>
    Private Sub BTimeEditCasKoniec_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles BTimeEditCasKoniec.CustomDisplayText
        If JeKoniecCasuNow Then e.DisplayText = KoniecCasuNowText
    End Sub

    Private Sub BCheckEditHistoria_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditHistoria.CheckedChanged
        PrepniRezimHistorie()
    End Sub

    ''' <summary>
    ''' Validation comes first, so a failed check leaves the measurement running. A running Stopky
    ''' is stopped through the same handler, so the buttons and editors are restored. After saving,
    ''' the whole form stays disabled until BTimerTlacitko ticks once.
    ''' </summary>
    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click
        If Not Validator() Then Exit Sub

        If Stopky.Spustene Then
            BSimpleButtonStartStop_Click(BSimpleButtonStartStop, New EventArgs)
        End If

        UlozitZaznam()
        NovyZaznam()

        BTimerTlacitko.Start()
        BSimpleButtonUlozit.Text = My.Resources.Pro_FormMeranieCasuVykazPrac_Ulozene
        Enabled = False
    End Sub

    Private Sub BSimpleButtonSkryt_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSkryt.Click
        Close()
    End Sub

    ''' <summary>
    ''' This only applies in measuring mode while Stopky is stopped. A duration typed by hand is
    ''' passed to Stopky.Reset, while values the redraw writes during a measurement are not fed
    ''' back.
    ''' </summary>
    Private Sub BTimeEditTrvanie_EditValueChanged(sender As Object, e As EventArgs) Handles BTimeEditTrvanie.EditValueChanged
        If Not BolLoad Then Exit Sub

        If RezimZadavaniaCasu = eRezimZadavaniaCasu.Meranie AndAlso Not Stopky.Spustene Then
            Stopky.Reset(BTimeEditTrvanie.Time.TimeOfDay)
        End If
    End Sub

    ''' <summary>
    ''' The timer fires once: it stops itself, restores the save button text and re-enables the
    ''' form.
    ''' </summary>
    Private Sub BTimerTlacitko_Tick(sender As Object, e As EventArgs) Handles BTimerTlacitko.Tick
        BTimerTlacitko.Stop()
        BSimpleButtonUlozit.Text = My.Resources.Pro_FormMeranieCasuVykazPrac_Ulozit
        Enabled = True
        BSimpleButtonUlozit.Select()
    End Sub

    ''' <summary>
    ''' A new organization narrows both the case and task lookups to that organization.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqKlient_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKlient.EditValueChanged
        If Not BolLoad Then Exit Sub

        NastavLookupyPodlaOrganizacie()
    End Sub

    ''' <summary>
    ''' This handler also runs on organization changes. If the chosen task has a case and no case is
    ''' selected yet, the case is filled in; an existing choice is never overwritten. Setting the
    ''' case then triggers the case handler.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqUloha_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqUloha.EditValueChanged, BSearchLookUpEditLinqKlient.EditValueChanged
        If Not BolLoad Then Exit Sub

        Dim lLokUloha As tUloha = Nothing

        If DataSpolFun.MaHodnotu(BSearchLookUpEditLinqUloha.EditValue) Then
            lLokUloha = Uow.FindObjectByOid(Of tUloha)(BSearchLookUpEditLinqUloha.EditValue, False)

            If lLokUloha?.Pripad IsNot Nothing AndAlso
               Not DataSpolFun.MaHodnotu(BSearchLookUpEditLinqSpis.EditValue) Then

                BSearchLookUpEditLinqSpis.EditValue = lLokUloha.Pripad.Oid
            End If
        End If
    End Sub

    ''' <summary>
    ''' If no organization is chosen, the organization is filled from the case. The description is
    ''' replaced by this user's last text for the case. The task filter is reapplied even when the
    ''' case was cleared. Example: picking task T of case P in organization O with all empty fills
    ''' P, then O.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqSpis_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqSpis.EditValueChanged
        Dim lLok As tPripad = Nothing

        If Not BolLoad Then Exit Sub

        If DataSpolFun.MaHodnotu(BSearchLookUpEditLinqSpis.EditValue) Then
            lLok = Uow.FindObjectByOid(Of tPripad)(BSearchLookUpEditLinqSpis.EditValue, False)

            If lLok?.Organizacia IsNot Nothing AndAlso
               Not DataSpolFun.MaHodnotu(BSearchLookUpEditLinqKlient.EditValue) Then

                BSearchLookUpEditLinqKlient.EditValue = lLok.Organizacia.Oid
            End If

            If lLok IsNot Nothing Then
                ' With no saved history this returns an empty string, so the description is
                ' cleared.
                BMemoEditPopis.EditValue = PoslednyPopisNaSpis_Nacitat(lLok)
            End If
        End If

        SpolFunES.NastavFilterPodlaPripadu(BSearchLookUpEditLinqUloha, BSearchLookUpEditLinqSpis)
    End Sub

    ''' <summary>
    ''' After clearing, the history filter is applied again. With history checked it also keeps the
    ''' lookups limited to recently used rows.
    ''' </summary>
    Private Sub BSimpleButtonVymazatKlientSpis_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVymazatKlientSpis.Click

        BSearchLookUpEditLinqKlient.EditValue = Nothing
        BSearchLookUpEditLinqSpis.EditValue = Nothing
        BSearchLookUpEditLinqUloha.EditValue = Nothing
        BMemoEditPopis.EditValue = String.Empty

        PrepniRezimHistorie()
    End Sub

    Private Sub NastavKoniecCasuNaNow()
        BTimeEditCasKoniec.EditValue = Now()
    End Sub

    Private Sub FormularVypni()

        For Each lC As Control In BLayoutControlMain.Controls
            lC.Enabled = False
        Next
        BLayoutControlItemZatvorit.Enabled = True
    End Sub

    ''' <summary>
    ''' The first redraw sets the title before the saved modes are restored. Without Bukna, the
    ''' labels switch to organization/case wording and the task item is shown.
    ''' </summary>
    Private Sub InicializaciaDesign()
        PrekreslitVsetko()
        NastavenieNacitaj()

        If Not Bukna Then
            BLayoutControlItemKlient.Text = My.Resources.Organizácia
            BLayoutControlItemSpis.Text = My.Resources.Pro_FormMeranieCasuVykazPrac_Pripad
            BLayoutControlItemUloha.ContentVisible = True
        End If
    End Sub

    Private Sub InicializaciaData()
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' All lookup queries read through the shared Uow. The task lookup is bound only when Bukna is
    ''' off, matching the Bukna checks in RefreshDatasource, PrepniRezimHistorie and Validator.
    ''' </summary>
    Private Sub Binding()
        xpqKlient = DataSpolFun.GetQuery(Of tOrganizacia)(Uow)
        xpqPrevadzka = DataSpolFun.GetQuery(Of tPrevadzka)(Uow)
        xpqSpis = DataSpolFun.GetQuery(Of tPripad)(Uow)
        xpqUloha = DataSpolFun.GetQuery(Of tUloha)(Uow)

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqKlient, "Nazov", xpqKlient, "Organizacia!", SpolFunES.GetStlpceOrganizacia(ADE), 750)
        BSearchLookUpEditLinqKlient.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqSpis, SpolFunES.GetDisplayMemberPripad(ADE), xpqSpis, "Pripad!", SpolFunES.GetStlpcePripad(ADE), 750)
        BSearchLookUpEditLinqSpis.VypniEditTlacitka = True

        If Not Bukna Then

            BindSearchLookUpEditLinq(BSearchLookUpEditLinqUloha, "Zadanie", xpqUloha, "Uloha!", {tUloha.Fields.Zadanie.PropertyName,
                                                                                                 tUloha.Fields.Zodpovedny.Priezvisko.PropertyName,
                                                                                                 tUloha.Fields.Termin.PropertyName}, 750)
            BSearchLookUpEditLinqUloha.VypniEditTlacitka = True
        End If

    End Sub

    Private Sub RefreshDatasource()
        BSearchLookUpEditLinqKlient.RefreshDataSource()
        BSearchLookUpEditLinqSpis.RefreshDataSource()
        If Not Bukna Then BSearchLookUpEditLinqUloha.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Each new entry gets its own collection in the same Uow. In manual mode the new start time is
    ''' the previous end time, so entries follow each other. Example: after saving 09:00–10:30, the
    ''' next entry starts at 10:30, with end 00:00 in manual end mode or the current time in live
    ''' mode.
    ''' </summary>
    Private Sub NovyZaznam()
        EditObject = New tPraca(Uow)
        EditCollection = New XPCollectionSun(Uow, GetType(tPraca), False)
        EditCollection.Add(EditObject)

        Select Case RezimZadavaniaCasu
            Case eRezimZadavaniaCasu.Meranie
                BTimeEditCasZaciatok.Time = New Date(Now.TimeOfDay.Ticks)
                BTimeEditTrvanie.Time = New Date(TimeSpan.Zero.Ticks)

            Case eRezimZadavaniaCasu.Manualne
                BTimeEditCasZaciatok.Time = New Date(VratCasKonca.Ticks)

                If RezimKoncaCasu = eRezimKoncaCasu.Manualny Then
                    BTimeEditCasKoniec.Time = New Date(TimeSpan.Zero.Ticks)
                Else
                    NastavKoniecCasuNaNow()
                End If
        End Select

        RefreshDatasource()
    End Sub

    ''' <summary>
    ''' The flag is on while the references and description are assigned and off again before the
    ''' dates are set. Every entry is dated on the day it is saved.
    ''' </summary>
    Private Sub UlozitZaznam()
        EditObject.AplikacnaLogikaVypnuta = True

        EditObject.Organizacia = Uow.FindObjectByOid(Of tOrganizacia)(BSearchLookUpEditLinqKlient.EditValue, False)
        EditObject.Pripad = Uow.FindObjectByOid(Of tPripad)(BSearchLookUpEditLinqSpis.EditValue, False)
        EditObject.Uloha = Uow.FindObjectByOid(Of tUloha)(BSearchLookUpEditLinqUloha.EditValue, False)

        EditObject.PopisPrace = BMemoEditPopis.EditValue
        EditObject.AplikacnaLogikaVypnuta = False

        ' The time-of-day is added to today's date. Example: a start of 08:15 saved today gives
        ' today 08:15.
        EditObject.DatumZaciatok = Now.Date.Add(BTimeEditCasZaciatok.Time.TimeOfDay)

        Select Case RezimZadavaniaCasu
            Case eRezimZadavaniaCasu.Meranie
                EditObject.TrvanieDT = BTimeEditTrvanie.Time
            Case eRezimZadavaniaCasu.Manualne
                EditObject.DatumKoniec = Now.Date.Add(VratCasKonca)
        End Select

        ' The history row is updated before CommitChanges, so it is committed together with the
        ' entry.
        PoslednyPopisNaSpis_Ulozit(EditObject.Pripad, EditObject.PopisPrace)

        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Nothing is recorded without a case or with an empty text. Otherwise the current user's
    ''' history row for the case is found or created and gets the text and current time. It is
    ''' committed by the caller.
    ''' </summary>
    Private Sub PoslednyPopisNaSpis_Ulozit(pSpis As tPripad, pText As String)
        If pSpis Is Nothing Or pText.IsEmpty Then Exit Sub

        Dim lSpisHistoria As tPracaHistoria = VratPracaHistoria(pSpis)

        If lSpisHistoria Is Nothing Then

            lSpisHistoria = New tPracaHistoria(Uow)
            ' neda sa FindByOid
            lSpisHistoria.Uzivatel = ADE.AktualnyUzivatelFromUnit(Uow)
            lSpisHistoria.Pripad = pSpis

        End If

        lSpisHistoria.PoslednyPopisPrace = pText
        lSpisHistoria.Datum = Now
    End Sub

    ''' <summary>
    ''' Returns an empty string when there is no case or no history row, never Nothing from those
    ''' paths.
    ''' </summary>
    Private Function PoslednyPopisNaSpis_Nacitat(pSpis As tPripad) As String
        PoslednyPopisNaSpis_Nacitat = String.Empty

        If pSpis Is Nothing Then Exit Function

        Dim lSpisHistoria As tPracaHistoria = VratPracaHistoria(pSpis)

        If lSpisHistoria IsNot Nothing Then
            PoslednyPopisNaSpis_Nacitat = lSpisHistoria.PoslednyPopisPrace
        End If
    End Function

    ''' <summary>
    ''' Returns the first history row of the current user for the given case, or Nothing if there is
    ''' none.
    ''' </summary>
    Private Function VratPracaHistoria(pSpis As tPripad) As tPracaHistoria

        Return (From ph As tPracaHistoria In New XPQuery(Of tPracaHistoria)(Uow)
                Where ph.Uzivatel.Oid = ADE.AktualnyUzivatel.Oid AndAlso ph.Pripad.Oid = pSpis.Oid).FirstOrDefault

    End Function

    ''' <summary>
    ''' The checks run in a fixed order. The first failure shows a warning, focuses the editor
    ''' concerned and returns False. The organization and case messages use Bukna wording when Bukna
    ''' is on.
    ''' </summary>
    Private Function Validator() As Boolean

        If Not DataSpolFun.MaHodnotu(BSearchLookUpEditLinqKlient.EditValue) Then
            If Bukna Then
                Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_KlientNieJeZadany)
            Else
                Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_OrganizaciaNieJeZadana)
            End If

            BSearchLookUpEditLinqKlient.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(BSearchLookUpEditLinqSpis.EditValue) Then
            If Bukna Then
                Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_SpisNieJeZadany)
            Else
                Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_PripadNieJeZadany)
            End If

            BSearchLookUpEditLinqSpis.Select()
            Return False
        End If

        If Not Bukna AndAlso
           Not DataSpolFun.MaHodnotu(BSearchLookUpEditLinqUloha.EditValue) Then

            Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_UlohaNieJeZadana)
            BSearchLookUpEditLinqUloha.Select()
            Return False
        End If

        ' A start time of exactly 00:00:00 counts as not entered.
        If BTimeEditCasZaciatok.Time.TimeOfDay = TimeSpan.Zero Then
            Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_CasZaciatkuNieJeZadany)
            BTimeEditCasZaciatok.Select()
            Return False
        End If

        If RezimZadavaniaCasu = eRezimZadavaniaCasu.Meranie AndAlso
           BTimeEditTrvanie.Time.TimeOfDay = TimeSpan.Zero Then
            Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_TrvanieNieJeZadane)
            BTimeEditTrvanie.Select()
            Return False
        End If

        If RezimZadavaniaCasu = eRezimZadavaniaCasu.Manualne AndAlso
           VratCasKonca() = TimeSpan.Zero Then

            Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_CasKoncaNieJeZadany)
            BTimeEditCasKoniec.Select()
            Return False
        End If

        ' Equal start and end times pass, so a zero-length manual entry such as 10:00–10:00 is
        ' accepted.
        If RezimZadavaniaCasu = eRezimZadavaniaCasu.Manualne AndAlso
           BTimeEditCasZaciatok.Time.TimeOfDay > VratCasKonca() Then

            Info.Vystraha(My.Resources.Pro_FormMeranieCasuVykazPrac_CasKoncaJeSkorAkoCasZaciatku)
            BTimeEditCasKoniec.Select()
            Return False
        End If

        ' An overlap does not block saving. It only asks for confirmation, and answering no
        ' returns focus to the start time.
        If RezimZadavaniaCasu = eRezimZadavaniaCasu.Manualne AndAlso
           ValidatorJePrekrytieCasu() Then

            If Not Info.Yn(My.Resources.Pro_FormMeranieCasuVykazPrac_ZadanyCasovyIntervalJeUzZapisany, My.Resources.Pro_FormMeranieCasuVykazPrac_UlozitZaznam) Then
                BTimeEditCasZaciatok.Select()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' A separate unit of work is used, so only committed entries of the current user are compared.
    ''' Intervals overlap when the new end is after the existing start and the new start is before
    ''' the existing end. Example: existing 09:00–10:00 against new 10:00–11:00 gives no overlap;
    ''' against 09:30–10:30 it does.
    ''' </summary>
    Private Function ValidatorJePrekrytieCasu() As Boolean
        Dim lNewDatumZaciatok As Date
        Dim lNewDatumKoniec As Date
        Using uow As New UnitOfWorkEcoSun(ADE)
            lNewDatumZaciatok = Now.Date.Add(BTimeEditCasZaciatok.Time.TimeOfDay)
            Select Case RezimZadavaniaCasu
                Case eRezimZadavaniaCasu.Meranie
                    lNewDatumKoniec = lNewDatumZaciatok.Add(BTimeEditTrvanie.Time.TimeOfDay)
                Case eRezimZadavaniaCasu.Manualne
                    lNewDatumKoniec = Now.Date.Add(VratCasKonca)
            End Select

            Return New XPQuery(Of tPraca)(uow).Any(
                Function(pr) pr.VykonalUzivatel.Oid = ADE.AktualnyUzivatel.Oid AndAlso
                lNewDatumKoniec > pr.DatumZaciatok AndAlso
                lNewDatumZaciatok < pr.DatumKoniec)
        End Using

    End Function

    ''' <summary>
    ''' Only manual mode needs restoring, since measuring is the default. Setting the radio group
    ''' runs PrepniRezimVstupu. A stored end mode of 1 is restored by clicking the end editor's
    ''' third button through its ButtonClick handler.
    ''' </summary>
    Private Sub NastavenieNacitaj()

        NastaveniaRezimov.Nacitaj()

        If NastaveniaRezimov.ZadavanieCasu = eRezimZadavaniaCasu.Manualne Then
            BRadioGroupRezim.EditValue = NastaveniaRezimov.ZadavanieCasu

            If NastaveniaRezimov.ZadavanieKonca = 1 Then
                BTimeEditCasKoniec.PerformClick(BTimeEditCasKoniec.Properties.Buttons(2))
            End If
        End If

    End Sub

    ''' <summary>
    ''' The radio group's value is stored as an integer, and the end mode as 0 for manual or 1 for
    ''' live.
    ''' </summary>
    Private Sub NastavenieUloz()
        NastaveniaRezimov.ZadavanieCasu = Convert.ToInt32(BRadioGroupRezim.EditValue)
        NastaveniaRezimov.ZadavanieKonca = If(RezimKoncaCasu = eRezimKoncaCasu.Manualny, 0, 1)

        NastaveniaRezimov.Uloz()
    End Sub


    ''' <summary>
    ''' Any mode change zeroes the duration and resets Stopky before the new mode is read from the
    ''' radio group. Manual mode shows the end editor instead of start/stop and fills the end time,
    ''' so the first interval has an end.
    ''' </summary>
    Private Sub PrepniRezimVstupu()
        BTimeEditTrvanie.Time = New Date(TimeSpan.Zero.Ticks)
        Stopky.Reset()

        RezimZadavaniaCasu = BRadioGroupRezim.EditValue

        Select Case RezimZadavaniaCasu
            Case eRezimZadavaniaCasu.Meranie
                BLayoutControlItemCasKoniec.ContentVisible = False
                BLayoutControlItemStartStop.ContentVisible = True
            Case eRezimZadavaniaCasu.Manualne
                BLayoutControlItemCasKoniec.ContentVisible = True
                BLayoutControlItemStartStop.ContentVisible = False
                ' napln koniec casu kvoli prekrytiu v manualnom
                NastavKoniecCasuNaNow()
        End Select
    End Sub

    ''' <summary>
    ''' When checked, the selections are cleared and all lookups are limited to rows with an entry
    ''' by the current user that started within three days. Example: today it counts from midnight
    ''' three days ago. When unchecked, a Nothing criterion removes the filter.
    ''' </summary>
    Private Sub PrepniRezimHistorie()
        Dim lCo As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        If BCheckEditHistoria.Checked Then
            BSearchLookUpEditLinqKlient.EditValue = Nothing
            BSearchLookUpEditLinqSpis.EditValue = Nothing
            BSearchLookUpEditLinqUloha.EditValue = Nothing
            lCo = DevExpress.Data.Filtering.CriteriaOperator.Parse("Prace[DatumZaciatok>=AddDays(GetDate(Now()),-3) and VykonalUzivatel.Oid=?].Exists", ADE.AktualnyUzivatel.Oid)
        End If

        BSearchLookUpEditLinqKlient.UpdateWhere(lCo)
        BSearchLookUpEditLinqSpis.UpdateWhere(lCo)
        If Not Bukna Then BSearchLookUpEditLinqUloha.UpdateWhere(lCo)
    End Sub

    ''' <summary>
    ''' Rows of completed cases are grayed in the case popup. Clearing first keeps repeated calls
    ''' from adding the same condition twice.
    ''' </summary>
    Private Sub NastavFarbuSpisu()
        Dim lStyle As New DevExpress.XtraGrid.StyleFormatCondition

        lStyle.ApplyToRow = True
        lStyle.Appearance.ForeColor = Color.Gray
        lStyle.Appearance.Options.UseForeColor = True
        lStyle.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        lStyle.Expression = "[Dokoncene] = True"

        BSearchLookUpEditLinqSpis.Properties.View.FormatConditions.Clear()
        BSearchLookUpEditLinqSpis.Properties.View.FormatConditions.Add(lStyle)
    End Sub

    ''' <summary>
    ''' In live mode the editor's value is ignored and the current time of day is returned.
    ''' </summary>
    Private Function VratCasKonca() As TimeSpan
        VratCasKonca = BTimeEditCasKoniec.Time.TimeOfDay
        If JeKoniecCasuNow Then VratCasKonca = Now.TimeOfDay
    End Function

    ''' <summary>
    ''' Calls from other threads are passed to the UI thread. While measuring, the duration and
    ''' title follow Stopky. In manual mode the duration is recalculated. Otherwise the title goes
    ''' back to the plain text.
    ''' </summary>
    Private Sub PrekreslitVsetko()
        If IsDisposed OrElse Disposing OrElse Not Created Then Exit Sub

        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf PrekreslitVsetko))
        Else
            Try
                Dim lMCVP As String = My.Resources.Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace

                Select Case RezimZadavaniaCasu
                    Case eRezimZadavaniaCasu.Meranie
                        If Stopky.Spustene Then
                            BTimeEditTrvanie.EditValue = Stopky.CelkovyCas
                            lMCVP = String.Format(My.Resources.Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace0, Stopky)
                        End If

                    Case eRezimZadavaniaCasu.Manualne
                        VypocitajZobrazTrvanie()
                End Select

                Text = lMCVP
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub ZmenSysTrayIconu()
        If Stopky.Spustene Then
            NotifyIconMeranieCasu.Icon = My.Resources.MeranieCasuVykazPraceMeranie16
        Else
            NotifyIconMeranieCasu.Icon = My.Resources.MeranieCasuVykazPrace16
        End If
    End Sub

    ''' <summary>
    ''' Nothing is recalculated while the user is typing a time. An end that is not later than the
    ''' start gives zero. Example: 10:00 to 11:30 gives 01:30, and 11:30 to 10:00 gives 00:00. In
    ''' live mode the duration grows with each tick.
    ''' </summary>
    Private Sub VypocitajZobrazTrvanie()
        If BTimeEditCasZaciatok.IsEditorActive OrElse BTimeEditCasKoniec.IsEditorActive Then Exit Sub

        Dim lTrvanie As TimeSpan = TimeSpan.Zero
        Dim lCasZaciatok As TimeSpan = CDate(BTimeEditCasZaciatok.EditValue).TimeOfDay
        Dim lCasKoniec As TimeSpan = VratCasKonca()

        If lCasKoniec > lCasZaciatok Then lTrvanie = lCasKoniec - lCasZaciatok

        BTimeEditTrvanie.Time = New Date(lTrvanie.Ticks)
    End Sub

    ''' <summary>
    ''' The case and task lookups are both filtered by the chosen organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()

        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditLinqSpis, BSearchLookUpEditLinqKlient)
        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditLinqUloha, BSearchLookUpEditLinqKlient)
    End Sub

    ''' <summary>
    ''' Each query is wrapped in a QueryHelper that projects New(Oid) and is bound through SpolFun
    ''' against EditCollection, using the given popup width.
    ''' </summary>
    Private Sub BindSearchLookUpEditLinq(lLookUpEdit As bSearchLookUpEditLinq,
                                         lDisplayMember As String,
                                         lQuery As IQueryable,
                                         lDataMember As String,
                                         lStlpce() As String,
                                         SirkaPopupOkna As Integer)

        Dim lQH As New QueryHelper(lQuery, Nothing, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQH, lDataMember, lStlpce, EditCollection, 0, SirkaPopupOkna)

    End Sub

#Region "deklaracia"

    ''' <summary>
    ''' These queries are created in Binding over the shared Uow and kept for the lifetime of the
    ''' form.
    ''' </summary>
    Dim xpqKlient As XPQuery(Of tOrganizacia)
    Dim xpqPrevadzka As XPQuery(Of tPrevadzka)
    Dim xpqSpis As XPQuery(Of tPripad)
    Dim xpqUloha As XPQuery(Of tUloha)

#End Region
    ''' <summary>
    ''' Layout upgrades are handed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
