' Compiled only when the WPF constant is 0, this code handles the WinForms main MDI window's
' system menu, tray icon and per-user settings. NacitajNavBarExpanded fills the shared
' NavBarExpanded and LastClickedBar dictionaries from two per-user XML files. SpustEditOknoEditObj
' resolves a record in a fresh unit of work, picks its edit form type and returns the edited
' object by reference. SchovajDoSysTray and ObnovZoSysTray form a pair that toggle the window, the
' NotifyIcon and the two tray menu items in opposite directions. The conversion commands
' temporarily override SpolocneAppData.CelkovaKonverzia and restore it afterwards. Several empty
' Overridable subs are hooks that do nothing in the base form.
#If WPF = 0 Then

Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi
Imports System.Runtime.InteropServices
Imports DevExpress.Skins
Imports DevExpress.Docs.Model
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Partial Public Class bMDIMain
    Inherits bXtraForm

    ' (declared in another part of bMDIMain) Public lListenForm As SQLMonitorForm
    ' (declared in another part of bMDIMain) Public KontrolaVerzie As AktualizaciaZWebu
    ' (declared in another part of bMDIMain) Private NovaVerzia As WebVerzia

    ' (declared in another part of bMDIMain) Public MenuText As String
    ' (declared in another part of bMDIMain) Public Shared NavBarExpanded As Dictionary(Of String, Boolean)
    ' (declared in another part of bMDIMain) Public LastClickedBar As Dictionary(Of String, String)

    ' (declared in another part of bMDIMain) Friend WithEvents BackgroundWorkerAktualizacia As System.ComponentModel.BackgroundWorker
    ' (declared in another part of bMDIMain) Public WithEvents BarManagerMdi As bBarManager
    ' (declared in another part of bMDIMain) Friend WithEvents ToolStripMenuItemOtvoritHlavneOkno As ToolStripMenuItem
    ' (declared in another part of bMDIMain) Friend WithEvents ToolStripMenuItemSkrytHlavneOkno As ToolStripMenuItem

    Public Sub NacitajNavBarExpanded()
        ' Each file holds one XML-serialized string of "name=value" pairs joined by "|", and its
        ' name is built from the current user's login. For example, "Faktury=True|Sklad=False|"
        ' adds two entries, and the trailing empty piece is skipped. A missing or zero-length file
        ' leaves the dictionary untouched.
        Dim lfile As System.IO.FileInfo
        lfile = Nothing
        lfile = New IO.FileInfo(IO.Path.Combine(Cesta, $"{CType(AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno}_NavBarExpanded.xml"))
        If lfile.Exists AndAlso lfile.Length > 0 Then
            Dim loadString As String = ""
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(String))
            Using reader = New System.IO.StreamReader(lfile.FullName)
                Try
                    ' A deserialization failure is swallowed, so loadString stays "" and the loop
                    ' below sees only one empty piece, which it skips.
                    loadString = serializer.Deserialize(reader)
                Catch ex As Exception
                End Try
            End Using

            Dim LoadStringPole = Split(loadString, "|")

            For Each nextlstr In LoadStringPole
                If Not String.IsNullOrEmpty(nextlstr) Then
                    ' Only the first two pieces of each pair are used. A pair without "=" throws
                    ' IndexOutOfRangeException, and a value that does not convert to Boolean
                    ' throws. Dictionary.Add throws on a key that is already present, so a second
                    ' call without clearing NavBarExpanded fails.
                    NavBarExpanded.Add(Split(nextlstr, "=").GetValue(0), Split(nextlstr, "=").GetValue(1))
                End If
            Next
        End If
        ' This file is read from CestaZDatProstr rather than Cesta, so its contents follow the
        ' data environment while the expanded-state file does not.
        lfile = New IO.FileInfo(IO.Path.Combine(CestaZDatProstr, $"{CType(AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno}_LastClickedBar.xml"))
        If lfile.Exists AndAlso lfile.Length > 0 Then
            Dim loadString As String = ""
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(String))
            Using reader = New System.IO.StreamReader(lfile.FullName)
                Try
                    loadString = serializer.Deserialize(reader)
                Catch ex As Exception
                End Try
            End Using

            Dim LoadStringPole = Split(loadString, "|")

            For Each nextlstr In LoadStringPole
                If Not String.IsNullOrEmpty(nextlstr) Then
                    LastClickedBar.Add(Split(nextlstr, "=").GetValue(0), Split(nextlstr, "=").GetValue(1))
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Does nothing in the base form. Derived main forms override it to act on the lkoho value.
    ''' </summary>
    Public Overridable Sub SpustiRychluVolbu(lkoho As String, Optional lappwin As AplikaciaWin = Nothing)

    End Sub

    Private Sub BarSYSTEMSystemOptimalizaciaRychlosti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemOptimalizaciaRychlosti.ItemClick
        ' Asks for confirmation first. The completion message appears only after Install returns,
        ' so the UI is blocked for the whole run.
        If Not Info.Yn({My.Resources.Spustiť_optimalizáciu_rýchlost, My.Resources.Operácia_môže_trvať_pár_minút}) Then Return
        OptimalizaciaNGEN.Install()
        Info.Oznam({My.Resources.Optimalizácia_ukončená})

    End Sub

    Overridable Sub OtvorSOSFiles(MenoSuboru As String)
        Dim sos = New ObneDor.Fw.Base.OdkladaciObjektPreSosFiles()
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Timers are stopped for the whole codelist conversion and restarted afterwards. The
        ' requested-conversion flag is set to 1 before InicializujData runs with
        ' KonverziaCiselnikov.
        StopTimers()
        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1
        Me.AplikaciaWin.InicializujData(ObneDor.Fw.Data.EcoSpustit.KonverziaCiselnikov, False)
        SpolFun.WaitForStartApp(False, , , Nothing)
        StartTimers()
    End Sub

    Overridable Sub barButtonItemExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItemExport.ItemClick
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemSpravaDP.ItemClick
        ' Only full access to the "EditovatDatoveProstredie" permission opens the manager. Any
        ' lesser access level gets the refusal message.
        If AplikaciaData.AktualnyUzivatel.AktualneOpravnenia("EditovatDatoveProstredie").Pristup = ePristup.Plny Then
            ' The manager works on its own AplikaciaWin, built with an empty application type and
            ' new shared data, and is disposed by Using. Only the current data environment is
            ' copied into it.
            Using lSpravaDatProstredZmen As New SpravaDatovehoProstredia(New AplikaciaWin(New AplikaciaData(eAplikaciaTyp.Null, New SpolocneAppData), New SpolocneAppWin))
                lSpravaDatProstredZmen.oAplikaciaDataMDB.AktualneDatoveProstredie = Me.AplikaciaWin.AplikaciaData.AktualneDatoveProstredie
                lSpravaDatProstredZmen.SpravujDatoveProstredia(Me.AplikaciaWin.AplikaciaData.AktualneDatoveProstredie)
            End Using
        Else
            Info.Oznam({My.Resources.Nemáte_oprávnenie_na_editovani})
        End If
    End Sub

    Private Sub BarButtonItemHistoriaZmienZaznamov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHistoriaZmienZaznamov.ItemClick
        Dim frmRozsahAuditLogu As New FormRozsahAuditLogu(Me.AplikaciaWin)
        If frmRozsahAuditLogu.ShowDialog() = System.Windows.Forms.DialogResult.OK Then


            Dim gridformparam As New GridFormParametre
            ' The property name is read by reflection, so renaming tAuditLog.Datum makes
            ' GetProperty return Nothing and .Name throw. The upper bound adds one day so the
            ' whole end date is included: a range from day 3 to day 5 gives Datum >= day 3 00:00
            ' and Datum < day 6 00:00.
            gridformparam.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} >= ? and {1} < ?", GetType(tAuditLog).GetProperty("Datum").Name, GetType(tAuditLog).GetProperty("Datum").Name), frmRozsahAuditLogu.Datumod.Date, frmRozsahAuditLogu.Datumdo.Date.AddDays(1))
            Dim gr As New GridAuditLog(Me.AplikaciaWin, gridformparam, False)
            gr.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal edit form for one record. With EditMod.Novy, leditObjekt is passed through as
    ''' the helper object, and leditObjekttype plus pomparam describe the record to create.
    ''' Otherwise the record is reloaded into a new unit of work. navratobject receives the form's
    ''' EditObject after the dialog closes, and the form is disposed before returning.
    ''' </summary>
    Public Overridable Sub SpustEditOknoEditObj(leditObjekt As Object, Optional ByVal Editokno1 As Type = Nothing, Optional lAplikaciaWin As AplikaciaWin = Nothing, Optional lOPomocnyObjekt As Object = Nothing, Optional lEditModOprava As EditMod = EditMod.Oprava, Optional ByVal leditObjekttype As Type = Nothing, Optional ByRef navratobject As XPObjectObneDor = Nothing, Optional pomparam As String = "", Optional lFormParam As FormParam = Nothing, Optional lEditFormType As Type = Nothing, Optional lParentPanel As uPanelGrid = Nothing, Optional in_commit As Boolean = True)
        ' Callers that name only the record open it in the main window's application.
        If lAplikaciaWin Is Nothing Then lAplikaciaWin = AplikaciaWin
        ' The unit of work type comes from TypUow and must have a constructor taking
        ' AplikaciaData. Each call gets its own instance, so edits are isolated from other
        ' windows.
        Dim luow As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, {lAplikaciaWin.AplikaciaData})
        Dim lobject As XPObjectObneDor = Nothing
        Dim ledtpar = New EditDetailParametre
        Dim info As System.Reflection.FieldInfo = Nothing
        ledtpar.Commit = in_commit
        ledtpar.EditMod = lEditModOprava
        If lEditModOprava = EditMod.Novy Then
            ledtpar.EditObjectType = leditObjekttype
            ledtpar.PomocnyPObject = leditObjekt
            ledtpar.PomocnyPColumn = pomparam
            lobject = leditObjekt
        Else
            ' A Guid is loaded as a key of leditObjekttype. An XPObjectObneDor is reloaded into
            ' this unit of work by its oid. Any other value leaves lobject empty here.
            If TypeOf leditObjekt Is Guid Then
                lobject = luow.GetObjectByKey(leditObjekttype, leditObjekt)
            ElseIf TypeOf leditObjekt Is XPObjectObneDor Then
                lobject = luow.GetObjectByKey(leditObjekt.GetType(), leditObjekt.oid)
            End If
            If lobject Is Nothing Then
                lobject = leditObjekt
                ' The record could not be reloaded into luow, so the passed value itself is edited
                ' and the form is told not to commit this unit of work.
                ledtpar.Commit = False
            End If
        End If
        navratobject = lobject
        ledtpar.EditObject = lobject
        ledtpar.FormParam = lFormParam
        If lEditFormType Is Nothing Then
            ' Reached when no form type was given and no object resolved, for example a Guid key
            ' that does not exist together with a Nothing fallback.
            If lobject Is Nothing Then Throw New Exception(My.Resources.MdiChybaBezZaznamuNaOtvorenie)
            ' GetField finds only a public field named EditForm on the record's class. Because
            ' GetValue is called with Nothing, that field must be Shared and hold a form Type.
            ' Without such a field, frmEditCiselnik is used.
            info = luow.Dictionary.GetClassInfo(lobject).ClassType.GetField("EditForm")
            If info IsNot Nothing Then
                Editokno1 = info.GetValue(Nothing)
            End If
            If Editokno1 Is Nothing Then Editokno1 = GetType(frmEditCiselnik)
        End If
        ' An explicit lEditFormType overrides both Editokno1 and the EditForm lookup, and it also
        ' skips the Nothing check above.
        If lEditFormType IsNot Nothing Then Editokno1 = lEditFormType
        ledtpar.UseMyUow = True
        ledtpar.AplikaciaWin = lAplikaciaWin
        ledtpar.PomocnyObjekt = lOPomocnyObjekt

        ledtpar.Uow = luow
        ledtpar.PanelGrid = Nothing
        If lParentPanel IsNot Nothing Then
            ledtpar.PanelGrid = lParentPanel
        End If
        ' The chosen type must derive from _frmEditDetail and have a constructor taking one
        ' EditDetailParametre, otherwise Activator throws.
        Dim FormDetail As _frmEditDetail = Activator.CreateInstance(Editokno1, {ledtpar})
        FormDetail.ShowDialog()

        ' EditObject is read before Dispose, so callers get the object as the form left it. This
        ' overwrites the value assigned before the dialog.
        navratobject = FormDetail.EditObject
        FormDetail.Dispose()

    End Sub

    Overridable Sub Prirucka()
    End Sub

    Private Sub BarSYSTEMSystemPrirucka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemPrirucka.ItemClick
        Prirucka()

    End Sub

    ' (declared in another part of bMDIMain) Public WithEvents NotifyIconSilentMode As NotifyIcon
    Private Sub ToolStripMenuItemKoniec_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemKoniec.Click
        AplikaciaWin.Koniec(False)
    End Sub

    ''' <summary>
    ''' Created on first read and then cached for the lifetime of the form.
    ''' </summary>
    Private _InfoFloatWindowParam As InfoWindPram
    Public ReadOnly Property InfoFloatWindowParam As InfoWindPram
        Get
            If _InfoFloatWindowParam Is Nothing Then
                _InfoFloatWindowParam = New InfoWindPram(AplikaciaWin)

            End If
            Return _InfoFloatWindowParam
        End Get
    End Property

    Private Sub ToolStripMenuItemOtvoritHlavneOkno_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemOtvoritHlavneOkno.Click
        ObnovZoSysTray()
    End Sub

    Private Sub NotifyIconSilentMode_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIconSilentMode.DoubleClick
        ObnovZoSysTray()
    End Sub

    Private Sub NotifyIconSilentMode_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIconSilentMode.BalloonTipClicked
        ObnovZoSysTray()
    End Sub

    ''' <summary>
    ''' Reverses SchovajDoSysTray: it restores opacity and visibility, clears the silent-mode flag,
    ''' hides the tray icon and swaps which tray menu item is enabled. NadpisHlavnehoOkna rebuilds
    ''' the caption that hiding replaced with the general title.
    ''' </summary>
    Public Sub ObnovZoSysTray()
        Opacity = 100
        If Not Visible Then Visible = True
        NadpisHlavnehoOkna()
        Me.AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode = False
        NotifyIconSilentMode.Visible = False
        ToolStripMenuItemOtvoritHlavneOkno.Enabled = False
        ToolStripMenuItemSkrytHlavneOkno.Enabled = True
    End Sub

    ''' <summary>
    ''' Does nothing in the base form. Derived forms set the window caption here.
    ''' </summary>
    Public Overridable Sub NadpisHlavnehoOkna()

    End Sub

    ''' <summary>
    ''' Counts hides since the form was created. Only the first balloon tip shows for 5000 ms, and
    ''' later ones show for 2000 ms.
    ''' </summary>
    Private schovane As Integer
    Private Sub SchovajDoSysTray(Optional ZapniPriesvitnost As Boolean = False)
        If ZapniPriesvitnost Then
        Else

            Visible = False
        End If
        schovane += 1

        Me.AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode = True
        ' The tray text and balloon title take the current caption before Text is replaced with
        ' the general window title two lines below, so this order must stay.
        NotifyIconSilentMode.Text = Text
        NotifyIconSilentMode.Visible = True
        NotifyIconSilentMode.BalloonTipTitle = Text
        NotifyIconSilentMode.BalloonTipText = My.Resources.Aplikácia_je_skrytá
        Text = SpustacieParametreFw.STR_EcoSun_HlavnyNazovOkna
        Dim cas As Integer = 5000
        If schovane > 1 Then cas = 2000
        NotifyIconSilentMode.ShowBalloonTip(cas)
        ToolStripMenuItemOtvoritHlavneOkno.Enabled = True
        ToolStripMenuItemSkrytHlavneOkno.Enabled = False

    End Sub

    Private Sub BarSYSTEMSystemSkryt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemSkryt.ItemClick
        SchovajDoSysTray()
    End Sub

    Private Sub ToolStripMenuItemSkrytHlavneOkno_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSkrytHlavneOkno.Click
        SchovajDoSysTray()
    End Sub

    Private Sub bMDIMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' In silent mode the timer is created stopped with a 2000 ms interval. Once started, its
        ' first tick stops it and hides the window. Outside silent mode the memory limit is
        ' enabled instead.
        If Systemove.IsDesignMode Then Exit Sub
        If Me.AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode Then
            SilentModeTimer = New Timer()
            SilentModeTimer.Interval = 2000
            SilentModeTimer.Stop()
            AddHandler SilentModeTimer.Tick, AddressOf SilentModeTimerTick

        Else
            SystemoveInfo.MemlimitPovoleny = True
        End If

        ' And evaluates both operands, so AplikaciaData must be a tAplikaciaData even when update
        ' checking is off. The IsBusy test prevents RunWorkerAsync from throwing while a previous
        ' check is still running.
        If Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Uzivatel.KontrolovatAktualizacie And Not CType(Me.AplikaciaWin.AplikaciaData, tAplikaciaData).SpolocneAppBase.Typ = eAplikaciaTyp.ScanProduct35 Then
            If Not BackgroundWorkerAktualizacia.IsBusy Then
                BackgroundWorkerAktualizacia.RunWorkerAsync()
            End If
        End If

    End Sub

    Public SilentModeTimer As Timer
    Private Sub SilentModeTimerTick(sender As Object, e As EventArgs)
        SilentModeTimer.Stop()
        Visible = False
    End Sub


    Private Sub BarSYSTEMSystemKontrolaAktualizacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemKontrolaAktualizacie.ItemClick
        OtvorOknoAktualizacie()
    End Sub

    ''' <summary>
    ''' Each call builds a fresh checker and disposes it afterwards. KontrolaVerzie is non-Nothing
    ''' only while this call runs.
    ''' </summary>
    Private Sub OtvorOknoAktualizacie()
        KontrolaVerzie = New AktualizaciaZWebu(AplikaciaWin)
        KontrolaVerzie.KontrolaAktualizacieZobrazForm()
        KontrolaVerzie.Dispose()
        KontrolaVerzie = Nothing
    End Sub

    Private Sub BarSYSTEMSystemHistoriaZmien_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemHistoriaZmien.ItemClick
        ' The history page is loaded from the file named by VerziaXml inside the DocCesta folder.
        Dim wb = New frmWebBrowser(String.Format("{0}\{1}", AplikaciaData.SpolocneAppData.DocCesta, AplikaciaData.SpolocneAppData.VerziaXml))
        wb.ShowDialog()
        wb = Nothing
    End Sub

    Private Sub BarButtonItemSQLMonitor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSQLMonitor.ItemClick
        ' Every click opens a new monitor window, and lListenForm keeps a reference only to the
        ' latest one.
        lListenForm = New SQLMonitorForm(AplikaciaWin)
        lListenForm.Show()

    End Sub

    Public Overridable Sub DajInfoUzivatela(bezOkna As Boolean)
        ' The reload order matters: licences first, then the current user's permissions, then menu
        ' windows, menu visibility and finally navigation to the saved MenuText. All of it runs on
        ' the application's MainForm rather than necessarily on this instance.
        SpolFun.WaitForStartApp(True, My.Resources.Čakajte_prosím, My.Resources.Načítanie_oprávnení)
        Me.SelectNextControl(Me, False, False, False, False)
        Application.DoEvents()

        Win.AplikaciaWin.MainForm.AplikaciaData.LicencieReload()
        Win.AplikaciaWin.MainForm.AplikaciaData.NacitajOpravnenieAktualnehoUzivatela(True)
        Win.AplikaciaWin.MainForm.PripravOknaNaMenu()
        Win.AplikaciaWin.MainForm.NastavVisibilityMenu()
        Win.AplikaciaWin.MainForm.Navigacia(Win.AplikaciaWin.MainForm.MenuText)
        SpolFun.WaitForStartApp()
    End Sub

    Private Sub BarStaticItemUzivatel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarStaticItemUzivatel.ItemClick
        DajInfoUzivatela(False)
    End Sub

    Private Sub BarButtonItemHromadnaVlastnika_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnaVlastnika.ItemClick
        ' The class comes from TypHromadnejZmeny and must derive from HromadnaZmena with a
        ' constructor taking AplikaciaWin.
        Dim lzmenavlastnika As ObneDor.Fw.Win.HromadnaZmena = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypHromadnejZmeny, Me.AplikaciaWin)
        lzmenavlastnika.SpustKonverzie(0, False)
    End Sub

    Private Sub BarButtonItemLanguage_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLanguage.ItemClick
        Dim langMenu As New Win.LanguageMenu(AplikaciaData)
        langMenu.noDisabled = True
        langMenu.ShowLangMenu(BarManagerMdi)
    End Sub

    Public Overridable Sub ReloadRoky()

    End Sub

    Public Overridable Sub PridajZaznamFloatOkno(ltyp As eTypOdkazu, info As String)

    End Sub

    ' (declared in another part of bMDIMain) Public WithEvents BarStaticItemVerziaCaption As BarStaticItem

    Public Overridable Sub SetVerziaCaption()
        ' The caption shows the project version, with " (64-bit)" appended in a 64-bit process.
        ' The hint format receives the version, the executing assembly's last write time, a line
        ' break and the version of the XPO assembly.
        BarStaticItemVerziaCaption.Caption = AplikaciaData.Verzia.Projekt
        If Environment.Is64BitProcess Then
            BarStaticItemVerziaCaption.Caption &= " (64-bit)"
        End If
        BarStaticItemVerziaCaption.Hint = $"{String.Format(My.Resources.Verzia_0_2_Dátum_1_2_DX_3, AplikaciaData.Verzia.Projekt(), System.IO.File.GetLastWriteTime(Reflection.Assembly.GetExecutingAssembly.Location), vbCrLf, AplikaciaData.Verzia.Projekt(GetType(DevExpress.Xpo.IDataLayer).Assembly.GetName()))}"
        ' NovaVerzia is non-Nothing only when a newer version is known. In that case a download
        ' icon is shown and the hint is extended with the new version number.
        If NovaVerzia IsNot Nothing Then
            BarStaticItemVerziaCaption.Glyph = My.Resources.download_16x16
            BarStaticItemVerziaCaption.Hint = $"{String.Format(My.Resources._0_1_K_dispozícii_je_nová_verz, BarStaticItemVerziaCaption.Hint, vbCrLf, NovaVerzia.Verzia)}"
        End If
    End Sub

    Private Sub BarStaticItemVerziaCaption_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarStaticItemVerziaCaption.ItemClick
        OtvorOknoAktualizacie()
    End Sub

    Private Sub BarStaticItemDatabase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarStaticItemDatabase.ItemClick
        ' The count of live users is computed on each click, so the message reflects the moment of
        ' the click.
        Dim kolko As Integer = ZamokData.KolkoUzivatelovZije(AplikaciaData)
        Info.Oznam(My.Resources.Prihlásených & kolko.ToString & My.Resources._užívateľov)
    End Sub

    Private Sub BarButtonItemSystemLock_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSystemLock.ItemClick
        Dim lzamok As New GridZamky(Me.AplikaciaWin)
        lzamok.Show()

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemNaplnCiselniky.ItemClick
        Dim lvystup As Tuple(Of Boolean, System.Enum)
        ' Only developer mode lets the user pick how codelists are filled. Everyone else gets
        ' Vsetko with no prompt.
        If Systemove.VyvojarskyMod Then
            lvystup = Info.VyberEnumHodnotu(My.Resources.MdiNaplnenieCiselnikov, My.Resources.MdiSposobNaplneniaCiselnikov, GetType(eNaplnenieCiselnikov), eNaplnenieCiselnikov.Vsetko)
        Else
            lvystup = New Tuple(Of Boolean, [Enum])(True, eNaplnenieCiselnikov.Vsetko)

        End If
        If lvystup.Item1 Then
            Dim ltyp As eNaplnenieCiselnikov = lvystup.Item2
            ' The reverse yearly run receives one string "rok;obdobie;aplikacia". For example,
            ' period 3 and application 7 give a string ending in ";3;7". The base
            ' SpustiReverznuRocnu does nothing.
            If ltyp = eNaplnenieCiselnikov.ReverznaRocna Then
                Dim lrok As String = Me.AplikaciaWin.AplikaciaData.ROT.AppRok.Rok
                Dim lobd As Integer = Me.AplikaciaWin.AplikaciaData.ROT.Obdobie
                Dim lapp As Integer = Me.AplikaciaWin.ROT.Aplikacia
                SpustiReverznuRocnu($"{lrok};{lobd};{lapp}")
            Else
                SpustiKonverziuNejako(EcoSpustit.KonverziaCiselnikov, False, ltyp)
            End If
        End If
    End Sub
    Protected Overridable Sub SpustiReverznuRocnu(pVybranyRokObdobieAppTyp As String)
    End Sub


    Private Sub BarButtonItemZalohaDatabazy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZalohaDatabazy.ItemClick
        Dim lzal As New FormZalohovanie(AplikaciaWin, False)
        lzal.ShowDialog()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemKonverzia.ItemClick
        ' Yes runs a regular conversion (CelkovaKonverzia 0), No runs a full one (1), and Cancel
        ' runs nothing. The previous value is restored afterwards, but only when the conversion
        ' returns normally.
        Dim dres As DialogResult = Info.Ync.ShowDialog(My.Resources.Spustenie_konverzie, My.Resources.Spustiť_bežnú_konverziu_Áno, My.Resources.alebo_celkovú_konverziu_Nie)
        Dim mem As Integer = Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia
        Select Case dres
            Case DialogResult.Yes
                Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 0
            Case DialogResult.No
                Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 1
        End Select
        If dres <> DialogResult.Cancel Then
            SpustiKonverziuNejako(EcoSpustit.Konverzia, False)
        End If
        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = mem
    End Sub

    Private Sub btnSynchronizovatRemoteZCentraly_ItemClick_4(sender As Object, e As ItemClickEventArgs) Handles btnSynchronizovatRemoteZCentraly.ItemClick
        Me.AplikaciaWin.SynchronizujRemote()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemKonverziaRocnych.ItemClick
        ' Uses the same Yes/No mapping and restore as the general conversion, but starts the
        ' yearly-data conversion through SpolocneAppWin.
        Dim dres As DialogResult = Info.Ync.ShowDialog(My.Resources.Spustenie_ročných_konverzií, My.Resources.Spustiť_bežné_ročné_konverzie_, My.Resources.alebo_celkové_ročné_konverzie_)
        Dim mem As Integer = Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia
        Select Case dres
            Case DialogResult.Yes
                Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 0
            Case DialogResult.No
                Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 1
        End Select
        If dres <> DialogResult.Cancel Then
            Me.AplikaciaWin.SpolocneAppWin.VyvolajKonverziuRocnychDat(eAplikaciaTyp.KonverziaRocnychDat)
        End If
        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.CelkovaKonverzia = mem
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemColorMixer.ItemClick
        ' SVG skins use the palette selector, and the palette is saved whatever the dialog result.
        ' Raster skins save the two mask colours only when the dialog returns OK.
        If DevExpress.Utils.Svg.Extensions.SvgSkinExtensions.IsSvgSkin(Me.LookAndFeel) Then
            Using colorDialog = New DevExpress.Customization.SvgSkinPaletteSelector(Me)
                Dim r As DialogResult = colorDialog.ShowDialog()
                Skin.UlozSvgPalette(Me.AplikaciaWin)
            End Using
        Else

            Using dialog As New DevExpress.XtraEditors.ColorWheel.ColorWheelForm()
                If dialog.ShowDialog(Me) = DialogResult.OK Then
                    Skin.UlozColorMixer(Me.AplikaciaWin, UserLookAndFeel.Default.SkinMaskColor, UserLookAndFeel.Default.SkinMaskColor2)
                End If
            End Using
        End If
    End Sub

    Private Sub ZobrazZastupenia()
        Dim zoznamZastupov As String = String.Empty
        ' The "acting for" text comes first, followed by a blank line and then the list of people
        ' being represented. A message box appears only when at least one of the two is non-empty.
        If Not String.IsNullOrEmpty(AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.SomvZastupeni) Then
            zoznamZastupov = $"{AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.SomvZastupeni}{vbCrLf}{vbCrLf}"
        End If
        If Not String.IsNullOrEmpty(AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.zoznamKohoZastupuje) Then
            zoznamZastupov &= AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.zoznamKohoZastupuje
        End If
        If Not String.IsNullOrEmpty(zoznamZastupov) Then
            Windows.Forms.MessageBox.Show(zoznamZastupov)
        End If
    End Sub

    Private Sub BarButtonItemFontvApp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFontvApp.ItemClick
        ' Holding Ctrl while clicking resets the font instead of opening the dialog. The dialog
        ' starts from the current default font's name and size only, so its style is not carried
        ' over.
        If Control.ModifierKeys.HasFlag(System.Windows.Forms.Keys.Control) Then
            ResetFontu()
        Else
            Dim pFont As New Font(AppearanceObject.DefaultFont.Name, AppearanceObject.DefaultFont.Size)
            Dim serve As New FontDialog
            serve.Font = pFont
            Dim res = serve.ShowDialog()
            If res <> DialogResult.Cancel Then
                AppearanceObject.DefaultFont = Nothing
                AppearanceObject.DefaultMenuFont = Nothing
                ' The chosen font is saved before it becomes the default for both normal and menu
                ' text.
                Skin.UlozFontDefault(Me.AplikaciaWin, serve.Font)
                AppearanceObject.DefaultFont = serve.Font
                AppearanceObject.DefaultMenuFont = serve.Font
            End If
        End If
    End Sub

    Private Sub ResetFontu()
        AppearanceObject.DefaultFont = Nothing
        AppearanceObject.DefaultMenuFont = Nothing

        ' Restores Tahoma 8.25 pt as the default for both normal and menu text, then deletes the
        ' saved font setting.
        AppearanceObject.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Global.System.Convert.ToByte(238))
        AppearanceObject.DefaultMenuFont = AppearanceObject.DefaultFont
        Skin.VymazFontDefault(Me.AplikaciaWin)
    End Sub

    Private Sub BarButtonItemPurgeDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPurgeDelete.ItemClick
        ' Permanent removal of already deleted records runs only after the three-part warning is
        ' confirmed.
        If Not Info.Yn({My.Resources.Spustiť_zmazanie_už_vymazaných, My.Resources.Budu_navždy_stratené_všetky_zá, My.Resources.Operácia_môže_trvať_pár_minút}) Then Return
        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TvrdePurgeDelete()
        Info.Oznam({My.Resources.Skončilo_trvale_vymazanie_ozna})
    End Sub

    Private Sub BarSYSTEMSystemSpravaSuborovDAT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemSpravaKonfSuborov.ItemClick
        Dim f As New FormSpravaKonfSuborov
        f.ShowDialog()

    End Sub

    Public Sub NastavMdiOknaPoZmeneObdobia()
        ' Only MDI children that are bXtraForm and have a GridPanel are refreshed after a period
        ' change. Other children are skipped.
        For Each lForm In Me.MdiChildren
            Dim lxform = TryCast(lForm, bXtraForm)
            If lxform IsNot Nothing Then lxform.GridPanel?.NastavPoZmeneObdobia()
        Next
    End Sub

    Private Sub BarSYSTEMSystemVymazanieWindowsTemp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSYSTEMSystemVymazanieWindowsTemp.ItemClick
        ' Clears only the contents of the current user's temp folder and keeps the folder itself.
        ' The wait cursor is shown for the duration.
        If Not Info.Yn(My.Resources.Vymazať_obsah_Windows_Temp_adr) Then Return
        UseWaitCursor = True
        Subory.AdresarVymazatLenObsah(My.Computer.FileSystem.SpecialDirectories.Temp)
        UseWaitCursor = False

    End Sub

End Class
#End If
