' Provides the base DevExpress form for the framework's windows, carrying them through their life
' from construction to disposal. Construction takes an AplikaciaWin and builds a LayFormulara that
' saves and restores the layout. Load checks module licences and access rights, then restores the
' layout, the stored control values and the window state. Shown then either hides a refused window
' and posts its close, or resumes drawing. Closing saves the layout and values, and Disposed
' releases the module lock and drops references. Key handlers move focus by an EnterIndex order,
' switch MDI children or tab pages, and toggle developer and service modes, while the Nedovolene
' flag set in Load suppresses saving.
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports System.Reflection

Partial Public Class bXtraForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IZapamatanieHodnoty
    Public NeukladatDoZoznamuOkien As Boolean = False
    ''' <summary>
    ''' Set to True by the Shown handler, and only for a window that was allowed to open.
    ''' </summary>
    Public ShownDoEvents As Boolean = False
    ''' <summary>
    ''' Filled by PouzitLookUpDatasource only when the calling lookup's DataSource is an
    ''' XPBaseCollection; otherwise it keeps its earlier value.
    ''' </summary>
    Protected LookUpDatasource As DevExpress.Xpo.XPBaseCollection
    ''' <summary>
    ''' The calling bLookUpEditXno taken from GridFormParam.VolajuciPrvok;
    ''' NastavChildEditRezimPreLookupDatasource reads its ParentObject, so PouzitLookUpDatasource
    ''' must have found it first.
    ''' </summary>
    Protected LookUp As bLookUpEditXno
    Public OidZdroja As String
    Dim OldLeft As Integer
    Private _nadradeneOkno As String
    Public oFormParam As FormParam
    ''' <summary>
    ''' Becomes True at the end of Shown for an allowed window; it is never reset here.
    ''' </summary>
    Public Loaded As Boolean = False
    Public Const STR_Settings As String = "Settings"

    Public Property NovyStylChildPanelov As Boolean = False
    Private _rokVisible As Boolean = False
    Public Property RokVisible As Boolean
        Get
            Return Me._rokVisible
        End Get
        Set(value As Boolean)
            Me._rokVisible = value
        End Set
    End Property
    Public Overridable Property AplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Public Overridable Property AplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Any value other than Nedefinovany makes Load lock the module and check its licences, and
    ''' makes Disposed unlock it again.
    ''' </summary>
    Public Overridable Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = Nothing
    ''' <summary>
    ''' Only matters in Vyber mode, where KeyUp closes the form on Escape while this is True.
    ''' </summary>
    Public PovolenyCloseNaEscapePriVybere As Boolean = True
    ''' <summary>
    ''' Created by InitErrorProvider; it stays Nothing in design mode or when ErrorProviderDisabled
    ''' is set.
    ''' </summary>
    Private WithEvents theDXErrorProvider As bDXErrorProvider
    Public ErrorProviderDisabled As Boolean = False
    ''' <summary>
    ''' Rewritten on every Resize while the window is Normal, so after maximizing it still holds the
    ''' last normal bounds.
    ''' </summary>
    Public RectPredMaximize As Rectangle

    ''' <summary>
    ''' When True, Shown leaves Opacity untouched.
    ''' </summary>
    Public jeMdiMainOkno As Boolean = False
    Public TypLayout As String = ""
    Public PageModif As Object = Nothing
    ''' <summary>
    ''' When True, Load does not apply the window state stored in LayNew.OknoPozicia.
    ''' </summary>
    Public NoRestoreSaveFormPosition As Boolean = False
    ''' <summary>
    ''' Taken from GridFormParam by the grid constructor; Vyber enables Escape-to-close, and both
    ''' Vyber and RelaciaM_N raise the selection-save flag during FormClosing.
    ''' </summary>
    Public RezimFormu As eFormRezim = eFormRezim.Nedefinovany
    Public GridFormParam As New GridFormParametre()
    Public GridPanel As uPanelGrid = Nothing
    Public oPomocnyObjekt
    ''' <summary>
    ''' When True, Shown saves the layout once with Uloz(False, False, False, True) and clears the
    ''' flag, so the save happens a single time.
    ''' </summary>
    Public PrvyKratNacitavamRozlozenie As Boolean = False
    Public RefreshPoActivate As Boolean = False
    Public OrginalNadpis As String = ""
    Public PovodnyNadpis As String = ""
    Public PomocnySpravcaRozlozeni As SpravcaRozlozeni
    ''' <summary>
    ''' Set by NaozajSkonci right after the grid panel has been closed with saving.
    ''' </summary>
    Public VypniUlozenie As Boolean = False
    ''' <summary>
    ''' When True, Load suspends drawing and returns before the licence, rights and layout steps.
    ''' </summary>
    Public NezatvaratOkno As Boolean = False
    ''' <summary>
    ''' True only while FormClosing runs the helper layout save; read by others through
    ''' UkladamRozlozeniePriZatvaraniVyberovehoOkna.
    ''' </summary>
    Private ukladamRozlozeniePriZatvaraniVyberu As Boolean
    Public SettingsDir As String = bXtraForm.STR_Settings
    Private _JeGridPanel As Boolean
    Public FormOpravnenie As String = Nothing
    ''' <summary>
    ''' Set during Load when the window may not open; it makes Shown close the window and makes
    ''' FormClosing and HodnotyUlozVsetky skip saving.
    ''' </summary>
    Public Property Nedovolene As Boolean = False Implements IZapamatanieHodnoty.Nedovolene
    Public FormEditMod As EditMod = EditMod.Oprava
    Private _LayNewPouzit As Boolean = True 'Nastavi sa na False ak je GeneratorUI.pouzitLayout = false
    Public Property LayNewPouzit As Boolean
        Get
            Return _LayNewPouzit
        End Get
        Set(value As Boolean)
            _LayNewPouzit = value
        End Set
    End Property
    Private _LayNew As LayFormulara
    Public ReadOnly Property LayNew As LayFormulara
        Get
            Return _LayNew
        End Get
    End Property

    Friend ReadOnly Property UkladamRozlozeniePriZatvaraniVyberovehoOkna As Boolean
        Get
            Return ukladamRozlozeniePriZatvaraniVyberu
        End Get
    End Property

    Public Property JeGridPanel As Boolean
        Get
            Return _JeGridPanel
        End Get
        Set(value As Boolean)
            _JeGridPanel = value
        End Set
    End Property

    Public Property NadradeneOkno As String
        Get
            Return _nadradeneOkno
        End Get
        Set(value As String)
            _nadradeneOkno = value
        End Set
    End Property

    ''' <summary>
    ''' Delegates to LayNew.Cesta, so it needs LayNew, which is never built in design mode and is
    ''' Nothing after Disposed.
    ''' </summary>
    Private ReadOnly Property CestaMemoXml As String Implements IZapamatanieHodnoty.CestaMemoXml
        Get
            Return LayNew.Cesta
        End Get
    End Property

    Private ReadOnly Property NameObject As String Implements IZapamatanieHodnoty.NameObject
        Get
            Return MyBase.Name
        End Get
    End Property

    ''' <summary>
    ''' Builds a new list on every read. Top-level controls are passed to NaplnControlColl, which
    ''' examines only their descendants, so a control placed directly on the form is not itself
    ''' tested.
    ''' </summary>
    Private ReadOnly Property ControlColl As List(Of Control) Implements IZapamatanieHodnoty.ControlColl
        Get
            Dim lNavrat As New List(Of Control)
            For Each lControl As Control In Me.Controls
                NaplnControlColl(lNavrat, lControl)
            Next
            Return lNavrat
        End Get
    End Property

    ''' <summary>
    ''' Depth-first walk that adds each IHodnotaPamatat control before descending into its children,
    ''' so parents appear in the list ahead of their own children.
    ''' </summary>
    Private Sub NaplnControlColl(ByRef pNavrat As List(Of Control), pControl As Control)
        For Each lControl As Control In pControl.Controls
            If TypeOf lControl Is IHodnotaPamatat Then
                pNavrat.Add(lControl)
            End If
            If lControl.Controls IsNot Nothing AndAlso lControl.Controls.Count > 0 Then
                NaplnControlColl(pNavrat, lControl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Needs AplikaciaData to be set already, because it is handed to LayFormulara.
    ''' </summary>
    Private Sub LayNewInicializacia()
        _LayNew = New LayFormulara(Me, AplikaciaData)
    End Sub
    ''' <summary>
    ''' Descends through nested ContainerControls to the innermost focused control. A TextBoxMaskBox
    ''' is the inner text box of a DevExpress editor, so the step to its Parent reaches the editor,
    ''' and DoValidate then commits the value still being typed.
    ''' </summary>
    Public Sub ActiveControlValidate()
        Dim ctrl As Control = ActiveControl
        Do While TypeOf ctrl Is ContainerControl
            ctrl = CType(ctrl, ContainerControl).ActiveControl
        Loop
        If TypeOf ctrl Is DevExpress.XtraEditors.TextBoxMaskBox Then
            ctrl = ctrl.Parent
        End If
        If TypeOf ctrl Is DevExpress.XtraEditors.BaseEdit Then
            CType(ctrl, DevExpress.XtraEditors.BaseEdit).DoValidate()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the object passes Validacia; otherwise it shows the broken rules and
    ''' returns False.
    ''' </summary>
    Public Function ValidaciaEditObjektu(lEditObject As XPObjectObneDor) As Boolean
        If Not lEditObject.Validacia() Then
            Me.ZobrazitZoznamPorusenychPravidiel(lEditObject)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns without showing anything when PorusenePravidla is Nothing; otherwise the dialog gets
    ''' one row per rule, built from its TypChyby and Sprava.
    ''' </summary>
    Public Sub ZobrazitZoznamPorusenychPravidiel(lEditObject As XPObjectObneDor)
        If lEditObject.PorusenePravidla Is Nothing Then Return
        Info.ListInicializacia(My.Resources.Porušené_pravidlá, My.Resources.Záznam_nemôže_byť_uložený_lebo, False, Integer.MinValue, Integer.MaxValue)
        For Each lPravidlo In lEditObject.PorusenePravidla
            Info.ListRiadokPridat(lPravidlo.Value.TypChyby, lPravidlo.Value.Sprava, "")
        Next
        Info.ListShowDialog(False)
    End Sub
    ''' <summary>
    ''' Detaches the form from the main form's owned forms before the Nedovolene check, so this
    ''' happens even for a refused window.
    ''' </summary>
    Private Sub _frmbXtraForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If AplikaciaWin.MainForm IsNot Nothing Then
            AplikaciaWin.MainForm.RemoveOwnedForm(Me)
        End If
        If Me.Nedovolene Then 'Pri zakazani otvorit nevolam ani save ani restoreLayout
            Return
        End If

        If PomocnySpravcaRozlozeni IsNot Nothing Then
            ' The previous flag value is kept and restored in Finally, so the flag is True only
            ' during the two save calls, even if SaveToXml throws. For example, RezimFormu Normal
            ' with GridPanel.Rezim VyberMulti still makes it True.
            Dim ostatnyStavUlozeniaVozlu As Boolean = ukladamRozlozeniePriZatvaraniVyberu
            ukladamRozlozeniePriZatvaraniVyberu = (RezimFormu = eFormRezim.Vyber OrElse RezimFormu = eFormRezim.RelaciaM_N) OrElse (GridPanel IsNot Nothing AndAlso (GridPanel.Rezim = ePanelRezim.Vyber OrElse GridPanel.Rezim = ePanelRezim.VyberMulti))
            Try
                PomocnySpravcaRozlozeni.SaveToXml(PomocnySpravcaRozlozeni.AktualnyXmlSubor, False)
                PomocnySpravcaRozlozeni.SavetoVybranuHodnotu()
            Finally
                ukladamRozlozeniePriZatvaraniVyberu = ostatnyStavUlozeniaVozlu
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Target of the BeginInvoke posted by Shown for a refused window.
    ''' </summary>
    Private Sub CloseMe()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Set in Load just before ZamkniModul; Disposed unlocks only when it is set, so a form whose
    ''' Load never locked the module never unlocks it.
    ''' </summary>
    Private zamkolSom As Boolean = False
    ''' <summary>
    ''' Unlocks the module, disposes the layout helpers and clears references so that the form no
    ''' longer holds the application objects.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Systemove.IsDesignMode Then Return
        If Me.ModulLock <> ObneDor.Fw.Base.eAplikaciaTyp.Nedefinovany Then
            If zamkolSom Then
                ZamokData.OdomkniModul(Me.ModulLock, "", AplikaciaData)
                zamkolSom = False
            End If
        End If

        If oFormHodnotyXml IsNot Nothing Then
            oFormHodnotyXml.Dispose()
        End If
        oFormHodnotyXml = Nothing
        AplikaciaData = Nothing
        AplikaciaWin = Nothing
        GridFormParam = Nothing
        If _LayNew IsNot Nothing Then
            _LayNew.Dispose()
        End If
        _LayNew = Nothing
        LookUpDatasource = Nothing
        LookUp = Nothing
        PageModif = Nothing
        GridPanel = Nothing
        oPomocnyObjekt = Nothing
        PomocnySpravcaRozlozeni = Nothing
        ' Disposes top-level grid panels, layout controls and controls whose type is exactly
        ' BarManager (a subclass does not match GetType Is), but never for a frmVyberZGridu.
        For Each controlPanel As Control In Me.Controls
            If TypeOf controlPanel Is uPanelGrid Or TypeOf controlPanel Is DevExpress.XtraLayout.LayoutControl Or controlPanel.GetType Is GetType(DevExpress.XtraBars.BarManager) Then
                If Not TypeOf Me Is frmVyberZGridu Then
                    controlPanel.Dispose()
                End If
            End If
        Next

        DataSpolFun.WriteMemoryLog(Me.Name & " DISPOSED", AplikaciaData)
    End Sub


    ''' <summary>
    ''' Closes any splash screen first so that it cannot cover the warning; the message gets the
    ''' window title, a line break, the module name in upper case and the licence count.
    ''' </summary>
    Private Sub OznamOprekroceny(ByVal PocetLicencii As Integer)
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Info.Vystraha(String.Format(My.Resources.Nie_je_možné_otvoriť_okno_0_1_, Me.Text, vbCrLf, ModulLock.ToString.ToUpper, PocetLicencii))
    End Sub

    Private KontrolneOpravnenie As String = Nothing

    ''' <summary>
    ''' Stores a non-empty right name and returns True; for Nothing or an empty string it returns
    ''' False. Load calls it with Nothing, so in this class the right check in PreverPravoNaOkne
    ''' runs only when an override returns True.
    ''' </summary>
    Public Overridable Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        If Not String.IsNullOrEmpty(lAkeOpravnenie) Then
            Me.KontrolneOpravnenie = lAkeOpravnenie
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Looks up the user's access for KontrolneOpravnenie and returns False with a warning only for
    ''' ZakazanyVstup; in design mode it always returns True.
    ''' </summary>
    Private Function PreverPravoNaOkne() As Boolean
        If Not Systemove.IsDesignMode Then
            Dim lPristup As ObneDor.Fw.Data.ePristup = Me.AplikaciaData.AktualnyUzivatel.Pristup(Me.KontrolneOpravnenie)
            If lPristup = ePristup.ZakazanyVstup Then
                Info.Vystraha(String.Format(My.Resources.Nemáte_oprávnenie_na_vstup_do_, Me.KontrolneOpravnenie))
                Return False
            End If
        End If
        Return True
    End Function
    Public Property NenacitavajUlozeneHodnoty As Boolean = False
    ''' <summary>
    ''' Order matters: deferred layout restore, the early exit for NezatvaratOkno, the module
    ''' licence check, the right checks, the layout load, the stored values, and finally the window
    ''' state. Each refusal sets Nedovolene and returns, leaving Shown to close the window.
    ''' </summary>
    Private Sub _form_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
        SystemoveInfo.KontrolaPamate(AplikaciaData)
        Dim lSpravcaRozlozeniaPohlad As SpravcaRozlozeniPohlad = TryCast(PomocnySpravcaRozlozeni, SpravcaRozlozeniPohlad)
        If lSpravcaRozlozeniaPohlad IsNot Nothing Then
            lSpravcaRozlozeniaPohlad.ObnovOdlozeneRozlozenie()
        End If
        If NezatvaratOkno Then
            SuspendControlDrawing.SuspendDrawing(Me)
            Return
        End If
        OrginalNadpis = Me.Text

        ' The module is locked first and then checked. If the check fails, locks of dead sessions
        ' are cleared and the check is repeated once. The window is refused only when that cleanup
        ' fails or the second check fails too.
        If Me.ModulLock <> ObneDor.Fw.Base.eAplikaciaTyp.Nedefinovany Then
            Dim lNedovoleneOtvorenie As Boolean = False
            Dim lPocetOtvorenych As Integer = 0
            Dim lPocetLicencii As Integer = 0
            Dim lExclusive As Boolean = False

            ' Set before the lock call, so that Disposed also unlocks a window that the licence
            ' check then refuses.
            zamkolSom = True
            ZamokData.ZamkniModul(Me.ModulLock, "", AplikaciaData)

            If Not AplikaciaData.PreverZamokModulu(Me.ModulLock, "", lPocetOtvorenych, lPocetLicencii) Then
                If ZamokData.OdomkniVsetkoNezive(AplikaciaData) Then
                    If Not AplikaciaData.PreverZamokModulu(Me.ModulLock, "", lPocetOtvorenych, lPocetLicencii) Then
                        lNedovoleneOtvorenie = True
                    End If
                Else
                    lNedovoleneOtvorenie = True
                End If
            End If

            If lNedovoleneOtvorenie Then
                Me.Nedovolene = True
                Me.OznamOprekroceny(lPocetLicencii)
                Return
            End If
        End If
        If KontrolujOpravnenie(Nothing) Then
            If Not PreverPravoNaOkne() Then
                Me.Nedovolene = True
                Return
            End If
        End If

        ' The first permission whose key equals FormOpravnenie decides: ZakazanyVstup refuses the
        ' window, and any other access ends the search. While StartZoznamuOkien is True the
        ' refusal is silent.
        If Not String.IsNullOrEmpty(Me.FormOpravnenie) Then
            For Each lOpr As KeyValuePair(Of String, OpravnenieAktualne) In AplikaciaWin.AplikaciaData.AktualnyUzivatel.AktualneOpravnenia
                If lOpr.Key = Me.FormOpravnenie Then
                    If lOpr.Value.Pristup = ePristup.ZakazanyVstup Then
                        Me.Nedovolene = True
                        If Not AplikaciaWin.StartZoznamuOkien Then
                            Info.Vystraha(My.Resources.Nemáte_oprávnenie_na_formulár & sender.Name)
                        End If
                        Return
                    End If
                    Exit For
                End If
            Next
        End If
        ' Grid-panel forms skip this load here.
        If Me.LayNewPouzit Then
            If Not Me.JeGridPanel Then
                Me.LayNew.Nacitaj(False)
            End If
        End If
        If Not Me.NenacitavajUlozeneHodnoty Then
            Me.HodnotyNacitajVsetky()
        End If
        ' Drawing stays suspended until Shown calls ResumeDrawing.
        SuspendControlDrawing.SuspendDrawing(Me)
        ' A saved Minimized state is never applied, so the window does not open minimized; any
        ' other saved state is applied only when it differs from the current one, compared as
        ' integers.
        If Not Me.NoRestoreSaveFormPosition AndAlso (LayNew.OknoPozicia.FormWindowState <> System.Windows.Forms.FormWindowState.Minimized) Then
            If CType(Me.WindowState, Integer) <> LayNew.OknoPozicia.FormWindowState Then
                Me.WindowState = CType(LayNew.OknoPozicia.FormWindowState, System.Windows.Forms.FormWindowState)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the helper view manager still has a deferred layout restore pending, only the window
    ''' position is saved, so the unrestored layout is not written over; otherwise the full layout
    ''' is saved. The control values are saved in every case.
    ''' </summary>
    Private Sub _frmbXtraForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.LayNewPouzit AndAlso Me.LayNew IsNot Nothing Then
            Dim lPovodnyKurzor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim lSpravcaRozlozeniaPohlad As SpravcaRozlozeniPohlad = TryCast(PomocnySpravcaRozlozeni, SpravcaRozlozeniPohlad)
            If lSpravcaRozlozeniaPohlad IsNot Nothing AndAlso lSpravcaRozlozeniaPohlad.MaOdlozenuObnovuRozlozenia Then
                Me.LayNew.UlozRozlozenieOknaPozicie()
            Else
                Me.LayNew.Uloz()
            End If
            System.Windows.Forms.Cursor.Current = lPovodnyKurzor
        End If
        Me.HodnotyUlozVsetky()
    End Sub

    ''' <summary>
    ''' Takes the form mode from the grid parameters, and DajLenPrezeranie switches editing to
    ''' Prezeranie.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
        If Me.GridFormParam.DajLenPrezeranie Then Me.FormEditMod = EditMod.Prezeranie
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        Me.New(lAplikaciaWin)
        Me.oFormParam = lFormParam
    End Sub

    ''' <summary>
    ''' The memory log runs before AplikaciaData is assigned. zmenAppWin lets a derived form
    ''' substitute the AplikaciaWin, and LayInit comes last because LayFormulara needs
    ''' AplikaciaData.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        DataSpolFun.WriteMemoryLog(Me.GetType.Name & " NEW", AplikaciaData)
        InitializeComponent()
        lAplikaciaWin = zmenAppWin(lAplikaciaWin)
        Me.AplikaciaWin = DajClona(lAplikaciaWin)
        AplikaciaData = AplikaciaWin.AplikaciaData
        Me.LayInit()
    End Sub

    ''' <summary>
    ''' Empty overload taking a module type; derived forms may override it.
    ''' </summary>
    Public Overridable Sub zmenAppWin(leAplikaciaTyp As ObneDor.Fw.Base.eAplikaciaTyp)
    End Sub

    ''' <summary>
    ''' Returns its argument unchanged unless a derived form overrides it.
    ''' </summary>
    Public Overridable Function zmenAppWin(ByVal pAppWin As AplikaciaWin) As AplikaciaWin
        Return pAppWin
    End Function

    ''' <summary>
    ''' Returns False in every case, so the key is not reported as handled here; when a handler has
    ''' acted, the message is replaced by an empty one instead. Ctrl+F4 closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Return
                EnterKlavesControlsStlacenie(VyprazdnitBuffer, False)
            Case Keys.Shift Or Keys.Return
                EnterKlavesControlsStlacenie(VyprazdnitBuffer, True)
            Case Keys.Control Or Keys.Alt Or Keys.Right
                StlaceneCtrlSipka(VyprazdnitBuffer, eSipka.Prava)
            Case Keys.Control Or Keys.Alt Or Keys.Left
                StlaceneCtrlSipka(VyprazdnitBuffer, eSipka.Lava)
            Case Keys.Control Or Keys.F4
                Me.Close()
        End Select

        If VyprazdnitBuffer Then
            msg = Nothing
        End If
        Return False
    End Function
    Private Enum eSipka
        Prava
        Lava
    End Enum
    ''' <summary>
    ''' In an MDI child without a tab control around the focus it switches MDI children; otherwise
    ''' it switches tab pages. It clears the flag and stops when nothing is focused or the MDI
    ''' parent is not a bMDIMain; in every other path the flag ends True.
    ''' </summary>
    Private Sub StlaceneCtrlSipka(ByRef pVyprazdnitBuffer As Boolean, pAka As eSipka)
        pVyprazdnitBuffer = False

        Dim Aktivny As Control = HladajAktivnyPrvok(ActiveControl)
        If Aktivny Is Nothing Then Return
        Dim xtraTabControl As bXtraTabControl = HladajXtraTabControl(Aktivny)
        Dim pml As bMDIMain

        If IsMdiChild Then
            pml = TryCast(MdiParent, bMDIMain)
            If pml Is Nothing Then Return

            If xtraTabControl Is Nothing Then
                Select Case pAka
                    Case eSipka.Prava : pml.AktivujNasledujuceMdiChild()
                    Case eSipka.Lava : pml.AktivujPredchadzajuceMdiChild()
                End Select
            Else
                Select Case pAka
                    Case eSipka.Prava : xtraTabControl.AktivujNasledujucuPage()
                    Case eSipka.Lava : xtraTabControl.AktivujPredchadzajucuPage()
                End Select
            End If
        Else
            If xtraTabControl IsNot Nothing Then
                Select Case pAka
                    Case eSipka.Prava : xtraTabControl.AktivujNasledujucuPage()
                    Case eSipka.Lava : xtraTabControl.AktivujPredchadzajucuPage()
                End Select
            End If
        End If
        pVyprazdnitBuffer = True
    End Sub

    ''' <summary>
    ''' Recurses through ContainerControl.ActiveControl down to the innermost control; a container
    ''' with no active control yields Nothing.
    ''' </summary>
    Private Function HladajAktivnyPrvok(Prvok As Control) As Control
        Dim Navrat As Control = Nothing

        'https://www.daniweb.com/programming/software-development/threads/66888/how-to-get-control-which-has-the-focus
        'alternativa

        Dim pCC As ContainerControl = TryCast(Prvok, ContainerControl)
        If pCC IsNot Nothing Then
            Navrat = HladajAktivnyPrvok(pCC.ActiveControl)
        Else
            Navrat = Prvok
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' Returns the control itself or its nearest ancestor that is a bXtraTabControl, or Nothing
    ''' once the parent chain ends.
    ''' </summary>
    Private Function HladajXtraTabControl(Prvok As Control) As bXtraTabControl
        If Prvok Is Nothing Then Return Nothing
        Dim Navrat As bXtraTabControl = TryCast(Prvok, bXtraTabControl)
        If Navrat Is Nothing AndAlso Prvok.Parent IsNot Nothing Then
            Navrat = HladajXtraTabControl(Prvok.Parent)
        End If

        Return Navrat
    End Function




#Region " EnterKlavesControls "
    ''' <summary>
    ''' Returns the same instance it receives; Nothing stays Nothing.
    ''' </summary>
    Private Function DajClona(PomApp As AplikaciaWin) As AplikaciaWin
        If PomApp Is Nothing Then
            Return Nothing
        Else
            Return PomApp
        End If
    End Function

    ''' <summary>
    ''' The first six values decide what Enter does past the last or first listed control: nothing,
    ''' wrap around, or jump to one of the four edit buttons.
    ''' </summary>
    Public Enum eEnterCyklus
        Ziadny
        Cyklus
        TlacitkoPredosly
        TlacitkoDalsi
        TlacitkoUlozit
        TlacitkoZrusit
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> HladajControlZvysujIndex = 1000
        <Global.System.ComponentModel.Browsable(False)> UzaverCyklu = 1001
        <Global.System.ComponentModel.Browsable(False)> ZrusRiadkyAOpakujFokusNaPrveNevyplnenePole = 1002
        <Global.System.ComponentModel.Browsable(False)> Riadky = 1003
        <Global.System.ComponentModel.Browsable(False)> aktivnyControl = 1004
        <Global.System.ComponentModel.Browsable(False)> Iba_Vo_Vnutri = 1005
        <Global.System.ComponentModel.Browsable(False)> Pohyb = 1006
        <Global.System.ComponentModel.Browsable(False)> PrejditNaDalsiuPolozku = 1007
        <Global.System.ComponentModel.Browsable(False)> CurrentPage = 1008
        <Global.System.ComponentModel.Browsable(False)> VypnuteCyklovanie = 1009
        <Global.System.ComponentModel.Browsable(False)> ENTER = 1010
        <Global.System.ComponentModel.Browsable(False)> VnorenyCyklus = 1011
        <Global.System.ComponentModel.Browsable(False)> Osetruje = 1012
        <Global.System.ComponentModel.Browsable(False)> IgnorovatTlacitka = 1013
    End Enum
    Private _EnterCyklus As eEnterCyklus
    Public Property EnterCyklus As eEnterCyklus
        Get
            Return _EnterCyklus
        End Get
        Set(value As eEnterCyklus)
            _EnterCyklus = value
        End Set
    End Property

    ''' <summary>
    ''' Keys run 0 to Count-1 without gaps after renumbering, which the wrap-around in
    ''' EnterKlavesControlsNasledujuciCore depends on.
    ''' </summary>
    Private EnterKlavesControlsZoznam As Dictionary(Of Integer, Control)
    Private EnterKlavesControlsBoloInicializovane As Boolean
    Private EnterKlavesControlsStyriTlacitka As ucStyriEditTlacitka
    Private EnterKlavesControlLayoutControl As LayoutControl

    ''' <summary>
    ''' Only direct children of the layout control are examined, and each must expose both an
    ''' EnterStop and an EnterIndex property, found by reflection, with EnterStop True. Indexes 5, 2
    ''' and 9 become keys 0, 1 and 2 in ascending order, and a duplicate index throws.
    ''' </summary>
    Public Sub EnterKlavesControlsInicializacia(LayoutMain As LayoutControl)
        If LayoutMain Is Nothing Then Exit Sub
        EnterKlavesControlLayoutControl = LayoutMain


        Dim ZoznamDocasny As New Dictionary(Of Integer, Control)
        Dim lIndex As Integer
        Dim lStop As Boolean
        Dim lIndex_Bolo_Pripady As Boolean
        Dim lStop_Bolo_Pripady As Boolean

        For Each ctrl As Control In EnterKlavesControlLayoutControl.Controls
            lStop_Bolo_Pripady = EnterKlavesControlsInicializaciaVratStop(ctrl, "EnterStop", lStop)
            lIndex_Bolo_Pripady = EnterKlavesControlsInicializaciaVratIndex(ctrl, "EnterIndex", lIndex)
            If lStop_Bolo_Pripady AndAlso lIndex_Bolo_Pripady AndAlso lStop Then
                EnterKlavesControlsInicializaciaPridat(ZoznamDocasny, ctrl, lIndex)
            End If
        Next

        EnterKlavesControlsZoznam = New Dictionary(Of Integer, Control)
        Dim ZoznamIndex As Integer
        For Each lItem In ZoznamDocasny.OrderBy(Function(x) x.Key)
            EnterKlavesControlsZoznam.Add(ZoznamIndex, lItem.Value)
            ZoznamIndex += 1
        Next
        ' Looks only at the form's direct controls for the name, ignoring case; if several match,
        ' the last one wins.
        For Each lStyriEdit As ucStyriEditTlacitka In Me.Controls.OfType(Of ucStyriEditTlacitka).Where(Function(x) x.Name.ToLower.Equals("ucstyriedittlacitka1"))
            EnterKlavesControlsStyriTlacitka = lStyriEdit
        Next

        EnterKlavesControlsBoloInicializovane = True
    End Sub

    ''' <summary>
    ''' Throws on a duplicate index, and the message names both controls involved.
    ''' </summary>
    Private Sub EnterKlavesControlsInicializaciaPridat(ByRef Zoznam As Dictionary(Of Integer, Control), Prvok As Control, Index As Integer)
        If Zoznam.ContainsKey(Index) Then
            Throw New Exception(String.Format(My.Resources.Duplicitný_EnterIndex_prvok_0_, Prvok.Name, Zoznam(Index).Name))
        Else
            Zoznam.Add(Index, Prvok)
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the control type has no public property of that name; otherwise the value
    ''' is converted to Boolean and returned through Navrat.
    ''' </summary>
    Private Function EnterKlavesControlsInicializaciaVratStop(Prvok As Control, Vlastnost As String, ByRef Navrat As Boolean) As Boolean
        Dim typ As Type = Prvok.GetType
        Dim pvInfo As PropertyInfo = typ.GetProperty(Vlastnost)
        If pvInfo Is Nothing Then Return False
        Navrat = Convert.ToBoolean(pvInfo.GetValue(Prvok, Nothing))
        Return True
    End Function

    ''' <summary>
    ''' Same reflection lookup as for EnterStop, converting the value with Convert.ToInt32.
    ''' </summary>
    Private Function EnterKlavesControlsInicializaciaVratIndex(Prvok As Control, Vlastnost As String, ByRef Navrat As Integer) As Boolean
        Dim typ As Type = Prvok.GetType
        Dim pvInfo As PropertyInfo = typ.GetProperty(Vlastnost)
        If pvInfo Is Nothing Then Return False
        Navrat = Convert.ToInt32(pvInfo.GetValue(Prvok, Nothing))
        Return True
    End Function

    ''' <summary>
    ''' Walks the list in key order and returns the first BaseEdit whose editor is active. A
    ''' LookUpEdit with its popup open is skipped, so Enter then finds no current control and goes
    ''' to the popup unchanged.
    ''' </summary>
    Private Function EnterKlavesControlsAktivny() As Control
        Dim Navrat As Control = Nothing
        If Not EnterKlavesControlsBoloInicializovane Then
            Return Nothing
        End If

        For Each prvok In EnterKlavesControlsZoznam
            Dim prvokBaseEdit As DevExpress.XtraEditors.BaseEdit = TryCast(prvok.Value, DevExpress.XtraEditors.BaseEdit)
            If prvokBaseEdit IsNot Nothing Then
                If prvokBaseEdit.IsEditorActive Then
                    Dim prvokBaseEditLookUp As DevExpress.XtraEditors.LookUpEdit = TryCast(prvokBaseEdit, DevExpress.XtraEditors.LookUpEdit)
                    If prvokBaseEditLookUp IsNot Nothing AndAlso prvokBaseEditLookUp.IsPopupOpen Then
                        Continue For
                    Else
                        Navrat = prvok.Value
                        Exit For
                    End If
                End If
            End If
        Next

        Return Navrat
    End Function

    ''' <summary>
    ''' Only a BaseEdit can count as read-only here; any other control returns False.
    ''' </summary>
    Private Function EnterKlavesControlsJeReadOnly(Prvok As Control) As Boolean
        Dim Navrat As Boolean
        Dim prvokBaseEdit As DevExpress.XtraEditors.BaseEdit = TryCast(Prvok, DevExpress.XtraEditors.BaseEdit)
        If prvokBaseEdit IsNot Nothing Then
            If prvokBaseEdit.ReadOnly Then
                Navrat = True
            End If
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' True when the layout item hosting the control has ContentVisible off; a control with no
    ''' layout item counts as visible.
    ''' </summary>
    Private Function EnterKlavesControlsJeContentUnVisible(Prvok As Control) As Boolean
        Dim Navrat As Boolean
        Dim Pom As LayoutControlItem = EnterKlavesControlLayoutControl.GetItemByControl(Prvok)
        If Pom IsNot Nothing Then
            If Not Pom.ContentVisible Then
                Navrat = True
            End If
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' Steps until it reaches a control that is enabled, visible, not read-only and has visible
    ''' content, or until it comes back to the start. With A, B (read-only), C, Enter from A lands
    ''' on C. A Nothing step ends the search.
    ''' </summary>
    Private Function EnterKlavesControlsNasledujuci(Aktualny As Control, Spatne As Boolean) As Control
        Dim Pom As Control = Nothing
        Dim AktualnyStart As Control = Nothing

        If Not EnterKlavesControlsBoloInicializovane Then Return Nothing
        If Aktualny Is Nothing Then Return Nothing

        AktualnyStart = Aktualny
        Do
            Pom = EnterKlavesControlsNasledujuciCore(Aktualny, Spatne)
            If Pom Is Nothing Then Exit Do 'Ak dalsi chýba treba exit
            Aktualny = Pom
        Loop Until (Pom.Enabled And Pom.Visible And
                    Not EnterKlavesControlsJeReadOnly(Pom) And Not EnterKlavesControlsJeContentUnVisible(Pom)) Or Pom Is AktualnyStart

        Return Pom
    End Function

    ''' <summary>
    ''' Finds the current control by reference. Past either end, Cyklus wraps to key 0 or Count-1,
    ''' while the four button modes return the same button in both directions. A returned button is
    ''' not in the list, so a further step from it gives Nothing.
    ''' </summary>
    Private Function EnterKlavesControlsNasledujuciCore(Aktualny As Control, Spatne As Boolean) As Control
        Dim Navrat As Control = Nothing

        For Each prvok In EnterKlavesControlsZoznam
            If prvok.Value Is Aktualny Then
                If Not Spatne Then
                    If EnterKlavesControlsZoznam.ContainsKey(prvok.Key + 1) Then
                        Navrat = EnterKlavesControlsZoznam(prvok.Key + 1)
                    Else
                        Select Case EnterCyklus
                            Case eEnterCyklus.Cyklus
                                Navrat = EnterKlavesControlsZoznam(0)
                            Case eEnterCyklus.TlacitkoPredosly, eEnterCyklus.TlacitkoDalsi, eEnterCyklus.TlacitkoUlozit, eEnterCyklus.TlacitkoZrusit
                                Navrat = EnterKlavesControlsVratStyriTlacitka(EnterCyklus)
                            Case Else
                                Navrat = Nothing
                        End Select
                    End If
                Else
                    If EnterKlavesControlsZoznam.ContainsKey(prvok.Key - 1) Then
                        Navrat = EnterKlavesControlsZoznam(prvok.Key - 1)
                    Else
                        Select Case EnterCyklus
                            Case eEnterCyklus.Cyklus
                                Navrat = EnterKlavesControlsZoznam(EnterKlavesControlsZoznam.Count - 1)
                            Case eEnterCyklus.TlacitkoPredosly, eEnterCyklus.TlacitkoDalsi, eEnterCyklus.TlacitkoUlozit, eEnterCyklus.TlacitkoZrusit
                                Navrat = EnterKlavesControlsVratStyriTlacitka(EnterCyklus)
                            Case Else
                                Navrat = Nothing
                        End Select
                    End If
                End If
                Exit For
            End If
        Next

        Return Navrat
    End Function
    ''' <summary>
    ''' Gives Nothing when the button panel was not found or the chosen button is disabled.
    ''' </summary>
    Private Function EnterKlavesControlsVratStyriTlacitka(Ake As eEnterCyklus) As Control
        Dim Navrat As Control = Nothing
        If EnterKlavesControlsStyriTlacitka Is Nothing Then Return Nothing

        Select Case Ake
            Case eEnterCyklus.TlacitkoPredosly : Navrat = EnterKlavesControlsStyriTlacitka.cmdPredosly
            Case eEnterCyklus.TlacitkoDalsi : Navrat = EnterKlavesControlsStyriTlacitka.cmdDalsi
            Case eEnterCyklus.TlacitkoUlozit : Navrat = EnterKlavesControlsStyriTlacitka.cmdUlozit
            Case eEnterCyklus.TlacitkoZrusit : Navrat = EnterKlavesControlsStyriTlacitka.cmdZrusit
        End Select
        If Navrat IsNot Nothing AndAlso Not Navrat.Enabled Then Navrat = Nothing
        Return Navrat
    End Function

    ''' <summary>
    ''' Shift+Enter moves backward. The key is swallowed only when a next control was found and
    ''' selected.
    ''' </summary>
    Private Sub EnterKlavesControlsStlacenie(ByRef VyprazdnitBuffer As Boolean, Shift As Boolean)
        If Not EnterKlavesControlsBoloInicializovane Then Exit Sub

        Dim Nasledujuci As Control = Nothing
        Dim Aktivny As Control = EnterKlavesControlsAktivny()
        Nasledujuci = EnterKlavesControlsNasledujuci(Aktivny, Shift)
        If Nasledujuci Is Nothing Then Return

        VyprazdnitBuffer = True
        Nasledujuci.Select()
    End Sub

#End Region


    ''' <summary>
    ''' Parameterless constructor used by the designer; AplikaciaData and AplikaciaWin stay unset
    ''' here, and LayInit runs only outside design mode.
    ''' </summary>
    Public Sub New()
        DataSpolFun.WriteMemoryLog(Me.GetType.Name & " NEW", AplikaciaData)
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            Me.LayInit()
        End If
    End Sub

    ''' <summary>
    ''' When the user setting ZatienitNepristupne is on, it lays a borderless black form at 30
    ''' percent opacity over the calling form, or over its MDI parent, for the length of the modal
    ''' dialog, and disposes it once the dialog returns.
    ''' </summary>
    Public Function ShowDialogSun(prvok As Control) As DialogResult
        If Me.AplikaciaData Is Nothing OrElse Not AplikaciaData.NastaveniaFw.Uzivatel.ZatienitNepristupne Then
            Return MyBase.ShowDialog()
        Else
            Dim DetailMainForm As New Form With {.StartPosition = FormStartPosition.Manual, .FormBorderStyle = FormBorderStyle.None, .Opacity = 0.3, .BackColor = Color.Black}
            Dim Owner = prvok.FindForm()

            If Owner.IsMdiChild Then
                DetailMainForm.Size = Owner.MdiParent.Size
                DetailMainForm.Location = Owner.MdiParent.Location
            Else
                DetailMainForm.Size = Owner.Size
                DetailMainForm.Location = Owner.Location
            End If
            DetailMainForm.ShowInTaskbar = False
            DetailMainForm.Show()

            Dim result = MyBase.ShowDialog()
            DetailMainForm.Dispose()
            Return result
        End If
    End Function

    ''' <summary>
    ''' Returns True whenever the calling lookup has PouzitDatasourceDoVyberu set, even if its
    ''' DataSource is not an XPBaseCollection and LookUpDatasource therefore stays unchanged.
    ''' </summary>
    Protected Function PouzitLookUpDatasource() As Boolean
        If Me.GridFormParam IsNot Nothing AndAlso Me.GridFormParam.VolajuciPrvok IsNot Nothing Then
            If TypeOf Me.GridFormParam.VolajuciPrvok Is bLookUpEditXno Then
                LookUp = CType(Me.GridFormParam.VolajuciPrvok, bLookUpEditXno)
                If LookUp.PouzitDatasourceDoVyberu Then
                    If TypeOf LookUp.Properties.DataSource Is DevExpress.Xpo.XPBaseCollection Then
                        LookUpDatasource = CType(LookUp.Properties.DataSource, DevExpress.Xpo.XPBaseCollection)
                    End If
                    Return True
                End If
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Relies on LookUp having been set by PouzitLookUpDatasource.
    ''' </summary>
    Protected Sub NastavChildEditRezimPreLookupDatasource(panel As uPanelGrid)
        panel.Rezim = ePanelRezim.ChildEdit
        panel.ParentObject = LookUp.ParentObject
    End Sub


    Public ReadOnly Property JeAktivneOkno As Boolean
        Get
            Return Me.IsActive
        End Get
    End Property
    Private Sub CallBackCommit(ex As Exception)
    End Sub

#Region "Okna prec z pamati"

    ''' <summary>
    ''' Reads the user setting through null-conditional calls; when any link is missing the setting
    ''' counts as False and the extra style bit is added.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            Dim VypnutDoubleBufferig As Boolean
            If AplikaciaWin.MainForm?.AplikaciaData?.NastaveniaFw?.Uzivatel IsNot Nothing Then
                VypnutDoubleBufferig = AplikaciaWin.MainForm.AplikaciaData.NastaveniaFw.Uzivatel.VypnutDoubleBufferig
            End If

            If Not VypnutDoubleBufferig Then
                cp.ExStyle = cp.ExStyle Or 33554432
            End If

            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Shared by every form, so the three-second block after Alt+X or Alt+Y applies across the
    ''' whole application.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent>
    Private Shared KeyDownNaposledyZachyteny As DateTime

    ''' <summary>
    ''' The stored time minus Now is negative. A key two seconds after the last action gives -2,
    ''' which is greater than -3, so the handler exits; after four seconds it gives -4 and the key
    ''' is handled.
    ''' </summary>
    Private Sub bXtraForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If KeyDownNaposledyZachyteny <> Nothing Then
            Dim dlzkaOdPoslednejAkcie = KeyDownNaposledyZachyteny - Now
            Dim lSekundOdPoslednejAkcie = dlzkaOdPoslednejAkcie.TotalSeconds
            If lSekundOdPoslednejAkcie > -3 Then
                Exit Sub
            End If
        End If

        ' The time is recorded only when Alt+X or Alt+Y matches, so other keys neither start nor
        ' extend the block.
        Dim SaveLastKeyDown = Sub() KeyDownNaposledyZachyteny = Now

        If Not e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.X : SaveLastKeyDown() : keyDown_altX()
                Case Keys.Y : SaveLastKeyDown() : keyDown_altY()
            End Select
        End If
    End Sub

    Private Sub keyDown_altX()
        ' Only when SpolocneAppData.Tormero is set. Otherwise Alt+X does nothing, but it still
        ' starts the three-second block.
        If AplikaciaData.SpolocneAppData.Tormero Then
            Dim pParam As New MostikParams
            pParam.PomocnyObjekt = Me.AplikaciaData
            MostikyWin.Instance.Mostiky(eAplikaciaTyp.Teho).VolajVolbu(AplikaciaWin, 38, pParam)
        End If
    End Sub

    ''' <summary>
    ''' Same as Alt+X but passes option 39.
    ''' </summary>
    Private Sub keyDown_altY()
        If AplikaciaData.SpolocneAppData.Tormero Then
            Dim pParam As New MostikParams
            pParam.PomocnyObjekt = Me.AplikaciaData
            MostikyWin.Instance.Mostiky(eAplikaciaTyp.Teho).VolajVolbu(AplikaciaWin, 39, pParam)
        End If
    End Sub

    ''' <summary>
    ''' Empty hook that derived forms may override.
    ''' </summary>
    Public Overridable Sub RefreshPoAktivacii()
    End Sub
#End Region

#Region "Vyvojarsky a Servisny mod"
    Private Enum SW
        Hide = 0           '  Hides the window and activates another window.
        SHOWNORMAL = 1     '  Activates and displays a window. If the window is minimized or maximized, the system restores it to its original size and position. An application should specify this flag when displaying the window for the first time.
        NORMAL = 1         '  Activates and displays a window. If the window is minimized or maximized, the system restores it to its original size and position. An application should specify this flag when displaying the window for the first time.
        SHOWMINIMIZED = 2  '  Activates the window and displays it as a minimized window.
        SHOWMAXIMIZED = 3  '  Activates the window and displays it as a maximized window.
        MAXIMIZE = 3       '  Activates the window and displays it as a maximized window.
        SHOWNOACTIVATE = 4 '  Displays a window in its most recent size and position. The active window remains active.
        Show = 5           '  Activates the window and displays it in its current size and position.
        MINIMIZE = 6       '  Minimizes the specified window and activates the next top-level window in the Z order.
        SHOWMINNOACTIVE = 7 '  Displays the window as a minimized window. The active window remains active.
        SHOWNA = 8         '  Displays the window in its current size and position. The active window remains active.
        RESTORE = 9        '  Activates and displays the window. If the window is minimized or maximized, the system restores it to its original size and position. An application should specify this flag when restoring a minimized window.
        SHOWDEFAULT = 10   '  Sets the show state based on the SW_ value specified in the STARTUPINFO structure passed to the CreateProcess function by the program that started the application.
        FORCEMINIMIZE = 11 '  Minimizes a window, even if the thread that owns the window is not responding. This flag should only be used when minimizing windows from a different thread.
        MAX = 11           '  For SetWindowPlacement.
    End Enum

    Private Declare Function ShowWindow Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal cmdShow As Integer) As Integer

    ''' <summary>
    ''' Reading Handle creates the window handle if it does not exist yet; SHOWNOACTIVATE shows the
    ''' window without taking focus from the active one.
    ''' </summary>
    Public Sub ShowWithoutActivate()
        ShowWindow(Me.Handle, SW.SHOWNOACTIVATE)
    End Sub


    ''' <summary>
    ''' The helper is created on first load and reused by HodnotyUlozVsetky, so saving does nothing
    ''' for a form whose values were never loaded.
    ''' </summary>
    Public Overridable Sub HodnotyNacitajVsetky()
        If lUkladanieHodnotZaPanel Is Nothing Then
            lUkladanieHodnotZaPanel = New UkladanieHodnotZaPanel(Me)
        End If
        lUkladanieHodnotZaPanel.HodnotyNacitajVsetky()
    End Sub
    Public Property oFormHodnotyXml As FormHodnotyXml Implements IZapamatanieHodnoty.oFormHodnotyXml
    Public Property RozlisovaciNazovpreHodnoty As String Implements IZapamatanieHodnoty.RozlisovaciNazovpreHodnoty
        Get
            Return _RozlisovaciNazovpreHodnoty
        End Get
        Set(value As String)
            _RozlisovaciNazovpreHodnoty = value
        End Set
    End Property
    ''' <summary>
    ''' A refused window never saves its values.
    ''' </summary>
    Public Overridable Sub HodnotyUlozVsetky()
        If Me.Nedovolene Then Return
        If lUkladanieHodnotZaPanel IsNot Nothing Then
            lUkladanieHodnotZaPanel.HodnotyUlozVsetky()
        End If
    End Sub

    ''' <summary>
    ''' Appends the year, for example title plus " " plus Rok; with lenRok False it also adds "/"
    ''' and Obdobie. Nothing changes while AplikaciaData is Nothing.
    ''' </summary>
    Public Sub UrobNadpisRot(lOrginalNadpis As String, lenRok As Boolean)
        If AplikaciaData Is Nothing Then
            Return
        End If
        If lenRok Then
            Me.Text = lOrginalNadpis & " " & AplikaciaData.ROT.AppRok.Rok.ToString
        Else
            Me.Text = lOrginalNadpis & " " & AplikaciaData.ROT.AppRok.Rok.ToString & "/" & AplikaciaData.ROT.Obdobie.ToString
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor set here is reset to Default in Shown.
    ''' </summary>
    Private Sub LayInit()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If Not Systemove.IsDesignMode Then
            LayNewInicializacia()
        End If
    End Sub

    ''' <summary>
    ''' A refused window is hidden, shrunk and moved off-screen so that it does not flash, and Close
    ''' is posted with BeginInvoke so it runs after this handler returns.
    ''' </summary>
    Private Sub bXtraForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Exit Sub
        If Me.Nedovolene Then
            sender.Visible = False
            sender.Width = 1
            sender.Height = 1
            sender.Left = -600
            sender.BeginInvoke(New MethodInvoker(AddressOf CloseMe))
        Else
            If PrvyKratNacitavamRozlozenie Then
                Me.LayNew.Uloz(False, False, False, True)
                PrvyKratNacitavamRozlozenie = False
            End If
            Me.ShownDoEvents = True
            ' Only a bMDIMain pumps pending messages at this point.
            If TypeOf Me Is bMDIMain Then System.Windows.Forms.Application.DoEvents()
            If Not Me.jeMdiMainOkno Then
                If Not Me.Opacity = 1 Then Me.Opacity = 1
            End If

            SuspendControlDrawing.ResumeDrawing(Me)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.AutoSize = False
            Me.Loaded = True
            ZmenDefaultIcon()

        End If
    End Sub

    ''' <summary>
    ''' When the form still has the plain XtraForm icon or none, it takes the first non-default icon
    ''' from, in order, its parent's form, the parent form, the MDI parent, the owner, the active
    ''' form, the active control's form and the main form. The default icon is the final fallback.
    ''' </summary>
    Protected Overridable Sub ZmenDefaultIcon()
        Dim defaultIcon = New DevExpress.XtraEditors.XtraForm().Icon

        If Me.Icon Is Nothing OrElse Graficke.SuIkonyRovnake(defaultIcon, Me.Icon, True) Then
            If Not Graficke.SuIkonyRovnake(defaultIcon, Me.Parent?.FindForm?.Icon, True) Then
                Me.Icon = Me.Parent?.FindForm?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, Me.ParentForm?.FindForm?.Icon, True) Then
                Me.Icon = Me.ParentForm?.FindForm?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, Me.MdiParent?.FindForm?.Icon, True) Then
                Me.Icon = Me.MdiParent?.FindForm?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, Me.Owner?.Icon, True) Then
                Me.Icon = Me.Owner?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, Form.ActiveForm?.Icon, True) Then
                Me.Icon = Form.ActiveForm?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, Me.ActiveControl?.FindForm?.Icon, True) Then
                Me.Icon = Me.ActiveControl?.FindForm?.Icon
            ElseIf Not Graficke.SuIkonyRovnake(defaultIcon, AplikaciaWin.MainForm?.Icon, True) Then
                Me.Icon = AplikaciaWin.MainForm?.Icon
            End If
        End If
        If Me.Icon Is Nothing Then
            Me.Icon = defaultIcon
        End If
    End Sub

    ''' <summary>
    ''' Without an argument it uses the first bLayoutControl among the form's direct controls; it
    ''' returns Nothing when there is none.
    ''' </summary>
    Public Function VratPrvyLayoutControl(Optional pLayout As bLayoutControl = Nothing) As Control
        Dim layout As bLayoutControl = If(pLayout, Me.Controls.OfType(Of bLayoutControl).FirstOrDefault())
        Dim ovladac As Control = layout?.FocusHelper.GetFirstControl()
        Return ovladac
    End Function
    Public Sub FocusNaPrvyLayoutControl(Optional pLayout As bLayoutControl = Nothing)
        Dim ovladac As Control = VratPrvyLayoutControl(pLayout)
        If ovladac Is Nothing Then Return
        ovladac.Select()
    End Sub
    ''' <summary>
    ''' Only the Normal state is recorded, so maximizing or minimizing leaves the last normal bounds
    ''' in place.
    ''' </summary>
    Private Sub bXtraForm_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If DirectCast(sender, bXtraForm).WindowState = FormWindowState.Normal Then
            RectPredMaximize = New Rectangle
            RectPredMaximize = New Rectangle(Me.Left, Me.Top, Me.Width, Me.Height)
        End If
    End Sub

    ''' <summary>
    ''' In developer mode Ctrl+Alt+F1 shows the form's Name; Ctrl with Alt or Shift plus F12 toggles
    ''' developer mode, and with the numpad minus it releases memory and reports the process's
    ''' private memory size.
    ''' </summary>
    Private Sub bXtraForm_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
            If e.KeyCode = Keys.F1 And e.Control And e.Alt Then
                Info.Oznam(Me.Name)
            End If
        End If

        If Me.RezimFormu = eFormRezim.Vyber Then
            If e.KeyCode = Keys.Escape Then
                If Me.PovolenyCloseNaEscapePriVybere Then Me.Close()
            End If
        End If

        If e.KeyCode = Keys.F12 And e.Control And (e.Alt Or e.Shift) Then
            ZapniVyvojarMod()
        End If

        If e.KeyCode = Keys.Subtract And e.Control And (e.Alt Or e.Shift) Then
            Systemove.ReleaseMemory()
            Info.Oznam("Alokovaná pamäť: " & Retazce.VratBajty(Convert.ToUInt64(Process.GetCurrentProcess.PrivateMemorySize64)))
        End If

    End Sub


    ''' <summary>
    ''' Toggles service mode and shows or hides the main form's status item to match; the item's
    ''' image and hint are set only when switching on.
    ''' </summary>
    Public Shared Sub ZapniServisnyMod()
        If Not Systemove.ServisnyMod Then
            Systemove.ServisnyMod = True
            If AplikaciaWin.MainForm IsNot Nothing Then
                AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.ImageOptions.Image = My.Resources.ide_16x16
                AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Hint = My.Resources.Servisný_mód
            End If
            Info.Oznam(My.Resources.Servisný_mód_bol_zapnutý)
        Else
            If AplikaciaWin.MainForm IsNot Nothing Then
                AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            Systemove.ServisnyMod = False
            Info.Oznam(My.Resources.Servisný_mód_bol_vypnutý)
        End If
    End Sub

    ''' <summary>
    ''' When developer mode is already on, it switches off without a prompt. Otherwise the entered
    ''' text is trimmed, lower-cased and compared with two fixed strings, and a cancelled prompt or
    ''' a mismatch leaves the mode off with a warning.
    ''' </summary>
    Public Shared Sub ZapniVyvojarMod()
        If Not Systemove.VyvojarskyMod Then
            Dim lStrText As String = ""
            If Info.ZadajText(My.Resources.Zapnutie_vývojárskeho_módu, My.Resources.Heslo, lStrText, "", True) Then
                If lStrText.Trim.ToLower.Equals("<DEV_MODE_PASSWORD>".ToLower.Trim) Or lStrText.Trim.ToLower.Equals("<DEV_MODE_PIN>".ToLower.Trim) Then
                    Systemove.VyvojarskyMod = True
                Else
                    Systemove.VyvojarskyMod = False
                    Info.Vystraha(My.Resources.Nesprávne_heslo0)
                End If
            Else
                Systemove.VyvojarskyMod = False
                Info.Vystraha(My.Resources.Vývojársky_mód_nebol_zapnutý)
            End If
        Else
            Systemove.VyvojarskyMod = False
        End If
        ' The status item follows the final mode in both branches, whenever a main form exists.
        If ObneDor.Fw.Base.Systemove.VyvojarskyMod And AplikaciaWin.MainForm IsNot Nothing Then
            AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.ImageOptions.Image = My.Resources.NovyObneDor
            AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Hint = My.Resources.Vývojársky_mód
        Else
            If AplikaciaWin.MainForm IsNot Nothing Then
                AplikaciaWin.MainForm.BarStaticItemServisVyvojarMod.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End If
    End Sub


    ''' <summary>
    ''' When the stored layout's version differs from the control's LayoutVersion, the whole form
    ''' layout is reset to default instead of being upgraded.
    ''' </summary>
    Public Sub LayoutUpgradeReset(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs)
        Dim lLayoutControl As bLayoutControl = DirectCast(sender, bLayoutControl)
        Dim VerzieSoftware As String = lLayoutControl.LayoutVersion
        If e.PreviousVersion <> VerzieSoftware Then
            LayNew.ResetDefault()
        End If
    End Sub
#End Region

    Private lUkladanieHodnotZaPanel As UkladanieHodnotZaPanel

    Private _RozlisovaciNazovpreHodnoty As String

    ''' <summary>
    ''' Clears NezatvaratOkno, closes the grid panel with saving and sets VypniUlozenie before
    ''' closing the form itself.
    ''' </summary>
    Public Sub NaozajSkonci()
        Me.NezatvaratOkno = False
        If Me.GridPanel IsNot Nothing Then
            Me.GridPanel.CloseAndSave(True)
            Me.VypniUlozenie = True
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recurses through every descendant, including the inner controls of a BaseEdit, and sets
    ''' ReadOnly on each editor it finds.
    ''' </summary>
    Public Sub SetReadOnlyOnAllControls(parentControl As Control, ro As Boolean)
        If parentControl IsNot Nothing AndAlso TypeOf parentControl Is DevExpress.XtraEditors.BaseEdit Then
            CType(parentControl, DevExpress.XtraEditors.BaseEdit).ReadOnly = ro
        End If

        For Each c As Control In parentControl.Controls
            SetReadOnlyOnAllControls(c, ro)
        Next
    End Sub

    ''' <summary>
    ''' Marks the layout as changed only when the helper manager is a SpravcaRozlozeniPohlad.
    ''' </summary>
    Public Sub MenilRozlozenie()
        If PomocnySpravcaRozlozeni IsNot Nothing AndAlso TypeOf PomocnySpravcaRozlozeni Is SpravcaRozlozeniPohlad Then
            PomocnySpravcaRozlozeni.MenilosaRozlozenie(True)
        End If
    End Sub

    ''' <summary>
    ''' Tab in the main grid panel focuses the main tab control and then every uPanelGrid on its
    ''' selected page; Tab in any other grid panel focuses the main panel. pHandled becomes True
    ''' only when focus was moved.
    ''' </summary>
    Public Overridable Sub TlacilTab(sender As Object, ByRef pHandled As Boolean)
        pHandled = False
        If TypeOf sender Is uPanelGrid Then
            Dim lPanel As uPanelGrid = CType(sender, uPanelGrid)
            If LayNew.MainPanelGrid IsNot Nothing Then
                If LayNew.MainPanelGrid.Equals(lPanel) Then
                    If LayNew.MainbXtraTabControl IsNot Nothing Then
                        LayNew.MainbXtraTabControl.Focus()
                        For Each prvok As Control In LayNew.MainbXtraTabControl.SelectedTabPage.Controls
                            If TypeOf prvok Is uPanelGrid Then
                                CType(prvok, uPanelGrid).Focus()  'TU CELKOM ZABEHOL POS. KURZOR
                                pHandled = True
                            End If
                        Next
                    End If
                Else
                    LayNew.MainPanelGrid.Focus()  'ODTIAL SA NEVOLAL
                    pHandled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Factory that derived forms may override to supply their own error provider.
    ''' </summary>
    Protected Overridable Function VytvorDXErrorProvider() As bDXErrorProvider
        Return New bDXErrorProvider(AplikaciaData)
    End Function

    ''' <summary>
    ''' Binds a new provider to this form and the given collection, except in design mode or while
    ''' ErrorProviderDisabled is set.
    ''' </summary>
    Public Sub InitErrorProvider(lEditCollection As DevExpress.Xpo.XPBaseCollection)
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode And Not ErrorProviderDisabled Then
            theDXErrorProvider = VytvorDXErrorProvider()
            theDXErrorProvider.ContainerControl = Me
            theDXErrorProvider.DataSource = lEditCollection
        End If
    End Sub

    ''' <summary>
    ''' Finds the main layout first if needed. FormEditMod is updated only when a main layout
    ''' exists, and only Prezeranie switches the controls to read-only; other modes leave the
    ''' ReadOnly states as they are.
    ''' </summary>
    Public Overridable Sub NastavReadOnlyPrvky(lEditMod As EditMod)
        If Me.LayNew IsNot Nothing Then
            If Me.LayNew.MainLayControl Is Nothing Then
                Me.LayNew.NajdiMainLay()
            End If
        End If
        If LayNew.MainLayControl IsNot Nothing Then
            Me.FormEditMod = lEditMod
            If lEditMod = EditMod.Prezeranie Then
                LayNew.MainLayControl.ZmenReadOnlyAllControls(DevExpress.Utils.DefaultBoolean.True)
            End If
        End If
    End Sub

End Class
