' Partial main MDI window class that hosts every child window as a tab of TabbedViewMain and
' handles the shell around those tabs. A window request either activates a matching tab or adds a
' placeholder tab tagged with the request data. Activation and deactivation swap the tab icon
' between colour and black-and-white, and activation starts a 100 ms one-shot timer that later
' focuses or refreshes the active form. The class also takes WM_COPYDATA messages from other
' processes, and on closing it either hides to the tray or finishes the audit log. On load it
' enables menu items by permission and database engine, detects demo mode from *.demo files,
' checks for updates in the background and fills the user and database status captions.
Imports System.ComponentModel
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Partial Public Class bMDIMain : Inherits bXtraForm
#Region "SPUSTANIE FORM OKIEN"
    ''' <summary>
    ''' Looks for an open tab with the same window name and year, checking placeholder tabs by their
    ''' bDocumentEmpty Tag and real tabs by the hosted bXtraForm. A match is only activated;
    ''' otherwise a placeholder tab is built from lUdajOkna, so the same name opened for two
    ''' different years gives two tabs.
    ''' </summary>
    Public Sub spustiOknoZvonka(lUdajOkna As tZoznamOkien)
        Dim lForm As bXtraForm = Nothing
        Dim lDoc As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
        For Each lDoc1 As DevExpress.XtraBars.Docking2010.Views.BaseDocument In TabbedViewMain.Documents
            ' A non-empty Tag marks a placeholder tab; an empty Tag means the tab hosts a real
            ' form, handled in the Else branch.
            Dim xZalozka As bDocumentEmpty = lDoc1.Tag
            If xZalozka IsNot Nothing Then
                'blank formy
                If xZalozka.Name = lUdajOkna.NameOkna AndAlso xZalozka.Rok = lUdajOkna.Rok Then
                    lDoc = lDoc1
                    Exit For
                End If
            Else
                ' Tabs whose control is not a bXtraForm are never matched.
                If TypeOf lDoc1.Control Is bXtraForm Then
                    lForm = lDoc1.Control
                    ' The year is read from the form's own application data, not from a tag, so
                    ' real forms are matched by name and ROT.AppRok.Rok together.
                    If lForm IsNot Nothing AndAlso lForm.Name = lUdajOkna.NameOkna AndAlso lForm.AplikaciaData.ROT.AppRok.Rok = lUdajOkna.Rok Then
                        lDoc = lDoc1
                        Exit For
                    End If
                End If
            End If
        Next
        If lDoc IsNot Nothing Then
            ' The found tab is stored in activateDocument as well as activated, the same as the
            ' creation branch does for a new active tab.
            activateDocument = lDoc

            TabbedViewMain.Controller.Activate(activateDocument)
        Else
            Dim lNewDoc As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
            Dim lZalozka As New bDocumentEmpty
            lZalozka.Name = lUdajOkna.NameOkna
            lZalozka.NadpisOkna = lUdajOkna.textNadpis
            lZalozka.RozlozenieOkna = lUdajOkna.rozlozenie
            lZalozka.Rot = lUdajOkna.Rot
            lZalozka.Rok = lUdajOkna.Rok
            lZalozka.OidZdroja = lUdajOkna.OidZdroja
            lZalozka.KeyOkna = lUdajOkna.KeyOkna
            Dim lText As String = lUdajOkna.textNadpis
            ' The trimmed caption becomes the tab header and KeyOkna the control name; AddDocument
            ' may return Nothing, which the next check handles.
            lNewDoc = TabbedViewMain.AddDocument(lText.Trim, lZalozka.KeyOkna)


            If Not IsNothing(lNewDoc) Then
                ' The placeholder for "BlankForm" is also kept in BlankDocument.
                If lZalozka.Name = "BlankForm" Then
                    BlankDocument = lNewDoc
                End If
                lNewDoc.Tag = lZalozka
                ' New tabs start with the black-and-white icon; the colour icon is set only when
                ' DocumentActivated runs for a tab whose Form is a bXtraForm.
                lNewDoc.Image = Okno.GetFormImageBWByFormName(lZalozka.Name)
                lNewDoc.ControlName = lZalozka.KeyOkna
                lNewDoc.Footer = lUdajOkna.Rot
                ' Only requests marked Aktivne switch to the new tab; the others are added in the
                ' background without changing the current tab.
                If lUdajOkna.Aktivne Then
                    activateDocument = lNewDoc
                    TabbedViewMain.Controller.Activate(activateDocument)
                End If
            End If
            ' Delete is reached only when a new placeholder was created, never when an existing
            ' tab was reused.
            lUdajOkna.Delete()
        End If
    End Sub
    ''' <summary>
    ''' Switches the tab icon back to black-and-white, but not before UzNacitane is set and not
    ''' while robiVymenuOkna is set.
    ''' </summary>
    Private Sub TabbedViewMain_DocumentDeactivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles TabbedViewMain.DocumentDeactivated
        If TabbedViewMain.UzNacitane = False Then Exit Sub
        If robiVymenuOkna Then Exit Sub
        If e.Document IsNot Nothing Then
            If e.Document.Form IsNot Nothing Then
                If TypeOf e.Document.Form Is bXtraForm Then
                    e.Document.Image = Okno.GetFormImageBWByFormName(e.Document.Form.Name)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same load and window-swap guards as deactivation, reapplies the user's
    ''' multiline-tabs setting on every activation, shows the colour icon and starts the deferred
    ''' timer work.
    ''' </summary>
    Protected Overridable Sub DocumentActivated(e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)
        If TabbedViewMain.UzNacitane = False Then Exit Sub
        If robiVymenuOkna Then Exit Sub

        If AplikaciaData.NastaveniaFw.Uzivatel.MultilineTabs Then
            TabbedViewMain.DocumentGroupProperties.MultiLine = True
            ' HeaderAutoFill is False in both branches; only MultiLine follows the user setting.
            TabbedViewMain.DocumentGroupProperties.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.False
        Else
            TabbedViewMain.DocumentGroupProperties.MultiLine = False
            TabbedViewMain.DocumentGroupProperties.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.False
        End If
        If e.Document IsNot Nothing Then
            If e.Document.Form IsNot Nothing Then
                If TypeOf e.Document.Form Is bXtraForm Then
                    e.Document.Image = Okno.GetFormImageByFormName(e.Document.Form.Name)
                End If
            End If
        End If
        ' Focusing and grid refresh are deferred to timerX instead of running inside the
        ' activation event.
        SpustTimerOknovy()
    End Sub
    Dim WithEvents timerX As Windows.Forms.Timer
    ''' <summary>
    ''' Creates the timer only once, disabled and set to 100 ms, and then enables it; timerX_Tick
    ''' disables it again, so each start gives one tick.
    ''' </summary>
    Private Sub SpustTimerOknovy()
        If timerX Is Nothing = True Then
            timerX = New Windows.Forms.Timer()
            timerX.Interval = 100
            timerX.Enabled = False
        End If
        If timerX IsNot Nothing Then timerX.Enabled = True
    End Sub
    ''' <summary>
    ''' Disables the timer first so the tick runs once. With zamenaFakeokna set, the flag is
    ''' cleared, the forced layout is emptied and focus goes to the main grid. Otherwise the grid is
    ''' refreshed unless the user turned auto-refresh off. A BlankForm gets neither action.
    ''' </summary>
    Private Sub timerX_Tick(sender As Object, e As EventArgs) Handles timerX.Tick
        timerX.Enabled = False
        ' The null-conditional gives Nothing when no tab is active, and then the tick does
        ' nothing.
        Dim lActivForm As Windows.Forms.Form = TabbedViewMain.ActiveDocument?.Form
        If lActivForm IsNot Nothing Then
            If zamenaFakeokna Then
                zamenaFakeokna = False
                If TypeOf lActivForm Is bXtraForm Then
                    CType(lActivForm, bXtraForm).AplikaciaWin.VynuteneRozlozenie = ""
                    lActivForm.Activate()
                    ' If the layout has no MainPanelGrid, ActiveControl is set to Nothing instead
                    ' of throwing.
                    CType(lActivForm, bXtraForm).ActiveControl = CType(lActivForm, bXtraForm).LayNew.MainPanelGrid?.GridControl
                End If
            Else
                If TypeOf lActivForm Is bXtraForm Then
                    Dim xForm As bXtraForm = lActivForm
                    If xForm IsNot Nothing Then
                        If AplikaciaData.NastaveniaFw.Uzivatel.VypnutAutoRefresh = False Then
                            MdiChildRefreshGrid(xForm)
                        End If
                    End If
                ElseIf TypeOf lActivForm Is BlankForm Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bolds the active tab header only for the standard title-bar setting. With the "DevExpress
    ''' Style" skin it also paints colorb straight into the shared tab-header skin image, so every
    ''' tab header that draws from that state is affected.
    ''' </summary>
    Public Sub NastavFarbuAFontZalozky(colorb As Color)
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Standardny Then
            TabbedViewMain.AppearancePage.HeaderActive.FontStyleDelta = FontStyle.Bold
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = "DevExpress Style" Then

            Dim element As DevExpress.Skins.SkinElement = DevExpress.Skins.SkinManager.GetSkinElement(DevExpress.Skins.SkinProductId.Docking, DevExpress.LookAndFeel.UserLookAndFeel.Default, "DocumentGroupTabHeader")
            ' The original image is saved only on the first call, so repeated recolouring never
            ' overwrites what NastavOriginalFarbuZalozky restores.
            If OriginalImageState Is Nothing Then OriginalImageState = element.Image.SaveImage()

            Dim img As Image = element.Image.ImageCore
            Dim g As Graphics = Graphics.FromImage(img)
            ' The skin image is a vertical strip of ImageCount equal frames. With height 120 and
            ' ImageCount 5, rectHeight is 24 and the rectangle fills the third frame at y 49 with
            ' height 22, inset by one pixel on every side.
            Dim rectHeight As Integer = img.Size.Height / element.Image.ImageCount
            Dim rect As New Rectangle(1, rectHeight * 2 + 1, img.Width - 2, rectHeight - 2)
            g.FillRectangle(New SolidBrush(colorb), rect)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing until NastavFarbuAFontZalozky has saved an original image at least once.
    ''' </summary>
    Protected Sub NastavOriginalFarbuZalozky()
        If OriginalImageState Is Nothing Then Exit Sub
        Dim element As DevExpress.Skins.SkinElement = DevExpress.Skins.SkinManager.GetSkinElement(DevExpress.Skins.SkinProductId.Docking, DevExpress.LookAndFeel.UserLookAndFeel.Default, "DocumentGroupTabHeader")
        element.Image.RestoreImage(OriginalImageState)
    End Sub
#End Region

    ''' <summary>
    ''' The taskbar assistant is given this form as parent only after InitializeComponent has
    ''' created the controls.
    ''' </summary>
    Public Sub New()
        ' Tento volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        oTaskbarAssistant.ParentControl = Me
    End Sub
    ''' <summary>
    ''' The window list is built first, because form ids are then added to the windows in that list.
    ''' </summary>
    Public Sub PripravOknaNaMenu()
        VytvorZoznamOkien()
        PridajFormIdDoOkien()
    End Sub
    ''' <summary>
    ''' These overridable members do nothing here; forms derived from bMDIMain supply the behaviour.
    ''' </summary>
    Public Overridable Sub NastavVisibilityMenu()
    End Sub
    Public Overridable Sub StartTimers()
    End Sub
    Public Overridable Sub StopTimers()
    End Sub
    Public Overridable Sub ResumeTimers()
    End Sub
    Public Overridable Sub SuspendTimers()
    End Sub
#Region "Sysytemové hodnoty"
    Friend oTaskbarAssistant As New DevExpress.Utils.Taskbar.TaskbarAssistant()
    Public Property lListenForm As bXtraForm = Nothing
    ' (declared in bMDIMain.3.vb as the tree list) Public Property TreeMdiList As MenuStrip = Nothing
    ' (declared in bMDIMain.3.vb as the nav bar) Public Property BNavBarControl1 As DevExpress.XtraNavBar.NavBarControl = Nothing
    Public Property ShowProgressForm As Boolean = False
    Public Property Problem As Boolean = False
    Public Property MenuText As String = ""
    ''' <summary>
    ''' When set, closing is never turned into hiding to the tray; demo mode sets it during
    ''' FormClosing.
    ''' </summary>
    Public Property VynutenyKoniecApp As Boolean = False
    ''' <summary>
    ''' When set, the close button hides the app to the tray, the same as a silent-mode start.
    ''' </summary>
    Public Property CloseButtonIsSilentMode As Boolean = False
    Public Property LastClickedBar As New Dictionary(Of String, String)
#End Region

    <System.Runtime.InteropServices.ComVisible(False)>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_COPYDATA As Integer = &H4A
        If m.Msg = WM_COPYDATA Then
            Dim lSprava As String = SpustacieParametreFw.GetMsgString(m.LParam)
            ' The restore check gets an upper-cased copy, while RiesSpravu gets the message
            ' unchanged.
            If SpustacieParametreFw.RiesZSilentu(lSprava.ToUpper) Then ObnovZoSysTray()
            If SpustacieParametreFw.RiesSpravu(lSprava) Then OtvorSOSFiles(SpustacieParametreFw.volanySubor)
        ElseIf m.Msg = WM_ACTIVATEAPP Then
            AplikaciaAktivna = False
        Else
            If Not AplikaciaAktivna Then AplikaciaAktivna = True
        End If
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Inserts the source bar's items at positions 0, 1, 2 and so on, so they appear at the start
    ''' of the target bar in their original order, ahead of its existing links. ForceInitialize runs
    ''' first so the bars exist before they are changed.
    ''' </summary>
    Public Sub HlavneMenuSpojit(MenuCielove As DevExpress.XtraBars.Bar, MenuZdrojove As DevExpress.XtraBars.Bar)
        Dim lPozicia As Integer = 0
        BarManagerMdi.ForceInitialize()
        For Each lLink As DevExpress.XtraBars.BarItemLink In MenuZdrojove.ItemLinks
            MenuCielove.ItemLinks.Insert(lPozicia, lLink.Item)
            lPozicia += 1
        Next
        MenuCielove.OptionsBar.DrawDragBorder = False
    End Sub
    Public Overridable Sub VyvolajRocnu(RocnaSposob As eRocnaSposob)
    End Sub
    Public Overridable Sub HlavneMenuReset()
        For Each lBar As DevExpress.XtraBars.Bar In BarManagerMdi.Bars
            lBar.Reset()
        Next
    End Sub

    ''' <summary>
    ''' Bar layout is kept in BarManager.xml in the layout folder LayNew.Cesta; BaryNacitaj reads
    ''' the same file.
    ''' </summary>
    Private Sub BaryUloz()
        BarManagerMdi.SaveLayoutToXml(Path.Combine(LayNew.Cesta, "BarManager.xml"))
    End Sub
    Private Sub BaryNacitaj()
        Dim xx As String = Path.Combine(LayNew.Cesta, "BarManager.xml")
        ' The layout is restored only when the file exists, so a first start keeps the designer
        ' layout.
        If My.Computer.FileSystem.FileExists(xx) Then
            BarManagerMdi.RestoreLayoutFromXml(xx)
        End If
    End Sub
    ''' <summary>
    ''' Saves the list of open windows to XML after the form has actually closed, so a close
    ''' cancelled by hiding to the tray saves nothing.
    ''' </summary>
    Private Sub bMDIMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim lZ As New ZoznamOkienHelper(Me)
        lZ.UlozZoznamOkienXML()
        lZ = Nothing
    End Sub
    ''' <summary>
    ''' Demo mode always quits for real. Otherwise a silent-mode start or the close-button setting
    ''' hides the window to the tray and cancels the close, unless minimise-silent mode is on or
    ''' VynutenyKoniecApp forces the exit.
    ''' </summary>
    Private Sub bMDIMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If timerX IsNot Nothing Then timerX.Dispose()

        If JeDemo Then
            VynutenyKoniecApp = True
            CloseButtonIsSilentMode = False
            Return
        End If
        If AplikaciaWin.SpolocneAppWin.StartInSilentMode = True Or CloseButtonIsSilentMode Then
            If AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode = False Then
                If VynutenyKoniecApp = False Then
                    SchovajDoSysTray(False)
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Calls the base first, which raises FormClosing, so the tray logic above can cancel before
    ''' any audit work starts. During a Windows shutdown a block reason is registered while the
    ''' audit log is finished with the value 60000. Exceptions are swallowed so closing continues,
    ''' and the block reason is destroyed only if it was created.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)
        If e.Cancel OrElse AplikaciaWin Is Nothing Then Return
        Dim lBlokovane As Boolean = False
        Try
            If e.CloseReason = CloseReason.WindowsShutDown Then
                lBlokovane = ShutdownBlockReasonCreate(Me.Handle, My.Resources.MdiDokoncenieZapisuHistorie)
            End If
            AplikaciaWin.DokonciAuditLog(60000)
        Catch ex As Exception
        Finally
            If lBlokovane Then ShutdownBlockReasonDestroy(Me.Handle)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every file name in ZoznamSuborov, the list JeDemo fills, against "crm", "pro", "vtz"
    ''' and "esc" in that order, so a name containing both "crm" and "pro" gives Kancelaria.
    ''' Contains is case-sensitive, and when nothing matches _akeDemo is returned.
    ''' </summary>
    Public Property _akeDemo As eAplikaciaTyp
    Public ReadOnly Property AkeDemo As eAplikaciaTyp
        Get
            For Each xs As String In ZoznamSuborov
                If xs.Contains("crm") Then
                    Return eAplikaciaTyp.Kancelaria
                ElseIf xs.Contains("pro") Then
                    Return eAplikaciaTyp.Projekt
                ElseIf xs.Contains("vtz") Then
                    Return eAplikaciaTyp.VzdialenyTermin
                ElseIf xs.Contains("esc") Then
                    Return eAplikaciaTyp.EstorneNastroje
                End If
            Next
            Return _akeDemo
        End Get
    End Property
    Private _jeDemo As Boolean = False
    Private _jeDemoUzNacitane As Boolean = False
    ''' <summary>
    ''' Lists the top-level *.demo files in the startup folder on the first read only and caches
    ''' both the list and the result; any such file turns demo mode on.
    ''' </summary>
    Public ReadOnly Property JeDemo As Boolean
        Get
            If _jeDemoUzNacitane = False Then
                ZoznamSuborov = FastDirectoryEnumerator.GetFiles(Application.StartupPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.demo")
                _jeDemoUzNacitane = True
                If ZoznamSuborov.Count > 0 Then
                    _jeDemo = True
                End If
            End If
            Return _jeDemo
        End Get
    End Property
    ''' <summary>
    ''' Skipped in design mode. Permission lookups sit in one Try, so if one lookup throws, the
    ''' items after it keep their designer Enabled state and a warning is shown.
    ''' </summary>
    Private Sub bMDIMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        AplikaciaData.GlobalneVizualneNastavenia()
        Try
            ' Only PovolenyZapis enables an item; every other access level disables it.
            Dim lOpravneniaSpecialneFunkcie As Boolean = AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("SystemSpecialneFunkcie").Pristup = ePristup.PovolenyZapis
            Dim lOpravneniaDatabazoveFunkcie As Boolean = AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("SystemDatabazoveFunkcie").Pristup = ePristup.PovolenyZapis
            Dim lOpravneniaHistoria As Boolean = AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("HistoriaZmienZaznamu").Pristup = ePristup.PovolenyZapis
            BarSYSTEMSystemSpecialneFunkcie.Enabled = lOpravneniaSpecialneFunkcie
            BarSYSTEMSystemDbFunkcie.Enabled = lOpravneniaDatabazoveFunkcie
            BarButtonItemHistoriaZmienZaznamov.Enabled = lOpravneniaHistoria
        Catch ex As Exception
            Info.Vystraha(My.Resources.MdiNespravneOpravnenia)
        End Try
        AplikaciaWin.SpolocneAppWin.IkonaAplikacie = Me.Icon
        SetStaticMdiCaptions()
        If AplikaciaWin.SpolocneAppWin.StartInSilentMode = True Then
            SchovajDoSysTray(True)
        End If
        ' Database deletion of constraints is hidden for SQLite and database backup is hidden for
        ' SQL Server.
        If SqlDataHelper.GetSQLEngineType(AplikaciaData) = eSQLEngineType.SQLite Then
            BarSYSTEMSystemDeleteConstraints.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If SqlDataHelper.GetSQLEngineType(AplikaciaData) = eSQLEngineType.SQLServer Then
            BarButtonItemZalohaDatabazy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        btnSynchronizovatRemoteZCentraly.Visibility = If(AplikaciaData.AktualneDatoveProstredie.JeRemote, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        ' VB And evaluates both sides, so the user cast runs even when Bukna is False.
        If AplikaciaData.SpolocneAppData.Bukna And CType(AplikaciaData.AktualnyUzivatel, tUzivatelBase).StatusUzivatela = eStatusUzivatela.Admin Then
            BarSYSTEMSystem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        BarButtonItemHistoriaEmailov.ImageOptions.Image = My.Resources.FolderMailInBox

        Try
            ' Creates the temp folder if it is missing; any failure here is ignored so loading
            ' finishes.
            If IO.Directory.Exists(IO.Path.GetTempPath) = False Then IO.Directory.CreateDirectory(IO.Path.GetTempPath)
        Catch ex As Exception
        End Try
    End Sub
    Protected Property KontrolaVerzie As AktualizaciaZWebu
    Protected Property NovaVerzia As WebVerzia
    ''' <summary>
    ''' Runs on the worker thread and leaves its results in KontrolaVerzie and NovaVerzia for the
    ''' completion handler.
    ''' </summary>
    Private Sub BackgroundWorkerAktualizacia_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerAktualizacia.DoWork
        KontrolaVerzie = New AktualizaciaZWebu(AplikaciaWin)
        KontrolaVerzie.KontrolaAktualizacie(False)
        NovaVerzia = KontrolaVerzie.WebVerzia
    End Sub

    Private Sub BackgroundWorkerAktualizacia_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerAktualizacia.RunWorkerCompleted
        Dim Vysledok As Boolean = True
        ' The null-conditional chain yields Nothing when no check object or web version exists,
        ' and the If treats that as False.
        If KontrolaVerzie?.WebVerzia?.VyssiaVerziaAkoAktualna Then
            KontrolaVerzie.ZobrazFormAktualizacie(True)
            SetVerziaCaption()
        End If

        ' The checker is released after use, while NovaVerzia keeps the web version found.
        KontrolaVerzie = Nothing

    End Sub
#Region "VZHLAD"
    Public Sub InitSkinMenu()
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinPopupMenu(BarSYSTEMSystemVzhlad)
    End Sub
#End Region
    ''' <summary>
    ''' Logoff and exit both go through AplikaciaWin.Koniec and differ only in the flag passed.
    ''' </summary>
    Private Sub BarSYSTEMSystemOdhlasenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemOdhlasenie.ItemClick
        AplikaciaWin.Koniec(True)
    End Sub
    Private Sub BarSYSTEMSystemKoniec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemKoniec.ItemClick
        AplikaciaWin.Koniec(False)
    End Sub

    Private Sub BarSYSTEMSystemOAplikacii_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemOAplikacii.ItemClick
        AplikaciaWin.About()
    End Sub
    Private Sub BarSYSTEMSystemSystemoveInformacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemSystemoveInformacie.ItemClick
        Info.ZobrazitText(My.Resources.Systémové_informácie, SystemoveInfo.Vrat(AplikaciaData), True, True)
    End Sub
    ''' <summary>
    ''' Attaches the click handler to each skin item added to the Vzhlad menu, including the items
    ''' one level down inside sub-menus.
    ''' </summary>
    Private Sub BarSYSTEMSystemVzhlad_LinkAdded(sender As Object, e As DevExpress.XtraBars.LinkEventArgs) Handles BarSYSTEMSystemVzhlad.LinkAdded
        If TypeOf e.Link Is DevExpress.XtraBars.BarSubItemLink Then
            Dim subItemLink As DevExpress.XtraBars.BarSubItem = e.Link.Item
            For Each link As DevExpress.XtraBars.BarItemLink In subItemLink.ItemLinks
                AddHandler link.Item.ItemClick, AddressOf BarSYSTEMSystemVzhlad_Click
            Next link
        Else
            AddHandler e.Link.Item.ItemClick, AddressOf BarSYSTEMSystemVzhlad_Click
        End If
    End Sub
    Private Sub BarSYSTEMSystemVzhlad_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Debug.Print(String.Format(My.Resources.Zvolený_skin_0, e.Link.Caption))
    End Sub
    Private Sub BarSYSTEMSystemVzdialenaPomoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemVzdialenaPomoc.ItemClick
        Dim xVP As New VzdialenaPomoc(AplikaciaData)
        xVP.Spust(eVzdialenaPomoc.TeamViewer)
    End Sub
    ''' <summary>
    ''' Fills the user caption, adding " (S)" when the user's group uses shared settings, and an
    ''' HTML hint with user and group ids. A language flag and hint are set only for languages other
    ''' than SK. The database caption and hint come from a short-lived UnitOfWorkSun that is
    ''' disposed at the end.
    ''' </summary>
    Public Overridable Sub SetStaticMdiCaptions()
        SetVerziaCaption()
        Me.BarStaticItemUzivatel.Caption = AplikaciaData.AktualnyUzivatel.LoginMeno & If(AplikaciaData.AktualnyUzivatel.Skupina.SpolocneNastavenia, " (S)", "")
        Dim Html As String = String.Format(My.Resources._4_Používateľ_0_ID_1_4_Skupina, AplikaciaData.AktualnyUzivatel.LoginMeno, AplikaciaData.AktualnyUzivatel.Id, AplikaciaData.AktualnyUzivatel.Skupina.LoginMeno, AplikaciaData.AktualnyUzivatel.Skupina.Id, vbNewLine)
        Me.BarStaticItemUzivatel.Tag = Html
        Me.BarStaticItemUzivatel.Hint = Html
        BarButtonItemLanguage.Caption = My.Resources.Jazyk
        If AplikaciaData.SpolocneAppBase.SkratkaJazyka.Equals("SK") = False Then

            Dim lang As LanguageItem = LanguageMenu.GetLangItem(AplikaciaData.SpolocneAppBase.SkratkaJazyka)
            If lang IsNot Nothing Then
                BarButtonItemLanguage.Hint = lang.Popis
                BarButtonItemLanguage.Glyph = lang.Resources_flag
                ' The flag image and description are copied to the button before the language item
                ' is disposed.
                lang.Dispose()
            End If
        End If
        Using Session1 As New UnitOfWorkSun(AplikaciaData)
            Dim lLayer As IDataLayerSun = Session1.DataLayer
            Dim lSqlHelper As New SqlDataHelper(Session1.AplikaciaData)
            Dim polozkaMenu As String = ""
            Dim SQLTyp As String = lSqlHelper.SQLType.ToString
            Select Case lSqlHelper.SQLType
                Case eSQLEngineType.SQLServer
                    ' Only SQL Server is cast to SqlConnection; every other engine is read through
                    ' DbConnection, but each branch builds the same data source and server version
                    ' text.
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.SqlClient.SqlConnection)
                    polozkaMenu = String.Format("{0} (MSSQL {1})", lxx0.DataSource, lxx0.ServerVersion).ToString
                Case eSQLEngineType.SQLServerCE
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.Common.DbConnection)
                    polozkaMenu = String.Format("{0} (MSSQLCE {1})", lxx0.DataSource, lxx0.ServerVersion).ToString
                Case eSQLEngineType.MySQL
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.Common.DbConnection)
                    polozkaMenu = String.Format("{0} (MySQL {1})", lxx0.DataSource, lxx0.ServerVersion).ToString
                Case eSQLEngineType.SQLite
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.Common.DbConnection)
                    polozkaMenu = String.Format("{0} (SQLite {1})", lxx0.DataSource, lxx0.ServerVersion).ToString
                Case eSQLEngineType.PostgreSQL
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.Common.DbConnection)
                    polozkaMenu = String.Format("{0} (PostgreSQL {1})", lxx0.DataSource, lxx0.ServerVersion).ToString
                Case Else
                    Dim lxx0 = CType(lLayer.ConnectionSun, System.Data.Common.DbConnection)
                    polozkaMenu = String.Format(My.Resources.MdiInyDatabazovyServer, lxx0.DataSource, lxx0.ServerVersion).ToString
            End Select
            ' With environment Main, engine SQLServer, database Firma and data version 57, the
            ' caption reads "Main (SQLServer/Firma, V57)".
            Me.BarStaticItemDatabase.Caption = String.Format("{3} ({2}/{0}, V{1})", lLayer.ConnectionSun.Database, AplikaciaData.AktualnaVerziaDat, SQLTyp, AplikaciaData.AktualneDatoveProstredie.Nazov)
            Dim lx As Object = Nothing
            Dim EFT As String = AplikaciaData.Verzia.Projekt(GetType(DevExpress.Xpo.IDataLayer).Assembly.GetName)

            ' The hint has separate lines for the server, the XPO auto-create mode and the version
            ' of the DevExpress data assembly.
            polozkaMenu = String.Format("SQL: {0} {2}Mode: {1}{2}DX: {3}", polozkaMenu, lLayer.AutoCreateOption.ToString, vbNewLine, EFT)
            ' A data version lower than the one the application needs adds the required version to
            ' the hint.
            If AplikaciaData.AktualnaVerziaDat < AplikaciaData.SpolocneAppData.PotrebnaVerziaDat Then
                polozkaMenu = String.Format(My.Resources._0_1_Potrebná_verzia_dát_2, polozkaMenu, vbNewLine, AplikaciaData.SpolocneAppData.PotrebnaVerziaDat)
            End If

            Me.BarStaticItemDatabase.Hint = polozkaMenu
        End Using
    End Sub
End Class
