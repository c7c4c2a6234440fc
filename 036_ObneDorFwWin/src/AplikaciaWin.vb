' Connects the Windows front end to the shared application data and runs one user session from
' login to exit. The constructor links this instance into AplikaciaData and SpolocneAppWin. Start
' then takes the process through the single-instance check, login with a heartbeat lock, a
' database collation check, data conversion, creation of the MDI main form, the Application.Run
' loop, shutdown and audit logging. Shared helpers drive the DevExpress SplashScreenManager and
' the taskbar progress, and AktualizujProgress maps integer control codes onto them. Shutdown goes
' through KoniecCore once, guarded by UzBolSpustenyKoniec, and overridable empty members act as
' hooks for derived applications.
Option Explicit On

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Configuration
Imports System.Management
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.NumericFunctions
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Win.SystemoveUpgrade
Imports System.Drawing
Imports System.IO

Imports System.Windows.Forms
Imports Application = System.Windows.Forms.Application
Imports DevExpress.XtraSplashScreen
Imports ObneDor.Fw.Data.SystemoveUpgrade
Imports DevExpress.XtraReports.Security
Imports ObneDor.Fw.Data.DataSpolFun
Imports DevExpress.Data.Helpers

''' <summary>
''' Clone uses MemberwiseClone, so a clone shares AplikaciaData, SpolocneAppWin, OtvoreneOkna and
''' the heartbeat with the instance it was copied from.
''' </summary>
Public Class AplikaciaWin
    Implements ICloneable
    Implements IDisposable

    ''' <summary>
    ''' Only Clone sets this to True, and only on the copy it returns.
    ''' </summary>
    Public ClonovaneApp As Boolean = False

    Public ROT As AppRokObdobieTyp
    Public ROTDict As ROTDict
    Public AplikaciaData As AplikaciaData
    Public SpolocneAppWin As SpolocneAppWin

    ''' <summary>
    ''' Field initializers run when an instance is created, so every new instance walks the parent
    ''' process chain through WMI once.
    ''' </summary>
    Public CurrentLauncher As LauncherType = DetectLauncher()
    Public CurrentLauncherName As String = CurrentLauncher.ToString()

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach to whatever worker is assigned here;
    ''' Dispose disposes it only when it is set.
    ''' </summary>
    Private WithEvents bwInitData As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Maps a caller-chosen key to an open form; created lazily by PridajOtvoreneOkno.
    ''' </summary>
    Public OtvoreneOkna As Generic.Dictionary(Of String, bXtraForm)

    Public oAplikaciaMain As AplikaciaMain
    ''' <summary>
    ''' Created in Start before login and started only when timers are allowed; SuspendHeartBeat and
    ''' ResumeHeartBeat use it without a null check, so they need Start to have run.
    ''' </summary>
    Private Srdce As HeartBeat
    ''' <summary>
    ''' Shared by all instances, so clones and the original see the same main form; it stays Nothing
    ''' until simplystart or a successful login in Start.
    ''' </summary>
    Private Shared _MainForm As bMDIMain

    Public VynuteneRozlozenie As String = ""

    Public ChcemSkoncit As Boolean = False
    ''' <summary>
    ''' Koniec stores its argument here before KoniecKoniec reads it to decide whether to start a
    ''' new process.
    ''' </summary>
    Public prehlasenie As Boolean = False

    ''' <summary>
    ''' Highest PocetNudzovych count already reported by DokonciAuditLog, so each new batch of
    ''' emergency entries produces one warning only.
    ''' </summary>
    Private _oznameneNudzoveAuditLogy As Integer

    ''' <summary>
    ''' When True, InicializujData skips the Konverzie run and only loads parameters.
    ''' </summary>
    Public MalKonverziu As Boolean = False

    ''' <summary>
    ''' True between SplashInit (with a main form) and SplashClose; SplashUpdate sends nothing while
    ''' it is False.
    ''' </summary>
    Public Shared IsProggresDialog As Boolean = False

    ''' <summary>
    ''' The base version returns the type unchanged; derived applications can override it to
    ''' substitute another one.
    ''' </summary>
    Public Overridable Function ZmenAplikaciuAkTreba(ByVal typ As String) As String
        Return typ
    End Function

    ''' <summary>
    ''' Builds the favorites path from the current user's login, or from the given user's login.
    ''' With login "abc" it returns CestaZDatProstr combined with "abc_FavoritMdiMenu.xml".
    ''' AktualnyUzivatel is read first in both cases, so it must be set.
    ''' </summary>
    Public Function FavoritesSubor(Optional ByVal Uzivatel As tUzivatelBase = Nothing) As String
        Dim login As String = AplikaciaData.AktualnyUzivatel.LoginMeno
        If Uzivatel IsNot Nothing Then
            login = Uzivatel.LoginMeno
        End If
        Return IO.Path.Combine(MainForm.LayNew.CestaZDatProstr, login & "_FavoritMdiMenu.xml")
    End Function

    ''' <summary>
    ''' An existing key is overwritten; the form previously stored under it is neither closed nor
    ''' disposed here.
    ''' </summary>
    Public Sub PridajOtvoreneOkno(ByVal AkeOkno As String, ByVal lokno As bXtraForm)
        If OtvoreneOkna Is Nothing Then
            OtvoreneOkna = New Generic.Dictionary(Of String, bXtraForm)
        End If
        If OtvoreneOkna IsNot Nothing Then
            If Not OtvoreneOkna.ContainsKey(AkeOkno) Then
                OtvoreneOkna.Add(AkeOkno, lokno)
            Else
                OtvoreneOkna(AkeOkno) = lokno
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns Nothing when the dictionary was never created or the key is absent.
    ''' </summary>
    Public Function VratOtvoreneOkno(ByVal AkeOkno As String) As bXtraForm
        Dim lokno As bXtraForm = Nothing
        If OtvoreneOkna IsNot Nothing Then
            If OtvoreneOkna.ContainsKey(AkeOkno) Then
                lokno = OtvoreneOkna(AkeOkno)
            End If
        End If
        Return lokno
    End Function
    ''' <summary>
    ''' Closes the form through NaozajSkonci, disposes it and removes the key; an unknown key does
    ''' nothing.
    ''' </summary>
    Public Sub PozatvarajOkna(ByVal AkeOkno As String)
        If OtvoreneOkna IsNot Nothing Then
            If OtvoreneOkna.ContainsKey(AkeOkno) Then
                OtvoreneOkna(AkeOkno).NaozajSkonci()
                OtvoreneOkna(AkeOkno).Dispose()
                OtvoreneOkna(AkeOkno) = Nothing
                OtvoreneOkna.Remove(AkeOkno)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty hooks; the overload with VynutenyTypAplikacie lets a caller force the application
    ''' type.
    ''' </summary>
    Public Overridable Sub VolajTlacak(ByVal lpanel As uPanelGrid, ByVal AkaVolbaDef As Integer, ByVal lparamPreTlacak As paramPreTlacak, ByVal VynutenyTypAplikacie As eAplikaciaTyp)

    End Sub
    Public Overridable Sub VolajTlacak(ByVal lpanel As uPanelGrid, ByVal AkaVolbaDef As Integer, ByVal lparamPreTlacak As paramPreTlacak)

    End Sub

    ''' <summary>
    ''' Back-references are set in both directions, so SpolocneAppWin.oAppWin and
    ''' AplikaciaData.odkazAplikaciaWin reach this instance. PopupAnimation is a process-wide
    ''' DevExpress setting, and it affects every editor opened afterwards.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lSpolocneAppWin As SpolocneAppWin)
        Me.SpolocneAppWin = lSpolocneAppWin
        Me.SpolocneAppWin.oAppWin = Me
        Me.AplikaciaData = lAplikaciaData
        Me.ROT = Me.AplikaciaData.ROT

        Me.AplikaciaData.odkazAplikaciaWin = Me

        DevExpress.XtraEditors.WindowsFormsSettings.PopupAnimation = PopupAnimation.None
    End Sub
    ''' <summary>
    ''' Base versions send nothing and return False; derived applications override them.
    ''' </summary>
    Public Overridable Function PosliNovyEmailCRM(lGridView As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Return False
    End Function

    Public Overridable Function PosliNovyEmailOutlookom(ByVal lGridView As GridView, Bcc As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Closes the splash without turning the wait indicator back on and stops the wait. It then
    ''' shows a yes/no question made of four lines, one of them blank. It returns True only when the
    ''' user agrees to end the application.
    ''' </summary>
    Public Function InfooPotrebnejKonverzii(ByVal mamSpustit As Boolean) As Boolean
        SplashClose(False)
        Info.Cakaj(False, "Pracujem")
        If Info.Yn(New String() {
                 My.Resources.Resources.Štruktúra_databázy_nezodpovedá,
                 "",
                 My.Resources.Resources.Chcete_ukončiť_aplikáciu,
                 My.Resources.Resources.Následne_je_potrebné_spustiť_a
             }) Then

            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' After the base culture switch, DevExpress display names come from resources for every
    ''' language except sk.
    ''' </summary>
    Public Shared Sub ZapniCultureInfo(akyJazyk As eTypJazyka)
        AplikaciaBase.ZapniCultureInfo(akyJazyk)
        If akyJazyk = eTypJazyka.sk Then
            DXDisplayNameAttribute.UseResourceManager = False

        Else
            DXDisplayNameAttribute.UseResourceManager = True

        End If
    End Sub

    Public Shared Property FilterPrePracPomery As Integer = -1
    Public Shared StartZoznamuOkien As Boolean = False

    ''' <summary>
    ''' Stores form types in shared fields of the mobile-table classes. ZobrazGridZaTypTabuly reads
    ''' a public shared field named GridForm through reflection, which is how such a registration is
    ''' found.
    ''' </summary>
    Public Overridable Sub InicializujEditForm()
        tMobilnaAplikacia.GridForm = GetType(GridMobilneAlikacie)
        tMobilnaAplikacia.EditForm = GetType(EditMobilnaAplikaciaN)
        tMobilneZariadenia.EditForm = GetType(EditMobilneZariadenie)
        tMobilneZariadeniaOperacie.EditForm = GetType(EditMobilneZariadenieOperacia)
    End Sub

#Region "Launcher detection"
    ''' <summary>
    ''' Caps the parent walk at six ancestors. A cycle of reused process IDs or a very deep chain
    ''' therefore still ends.
    ''' </summary>
    Private Const MAX_GENERATIONS As Integer = 6 ' Bezpečnostná medza pre prejdenie procesového stromu

    ''' <summary>
    ''' Privátna funkcia na detekciu typu launchera spúšťajúceho proces
    ''' </summary>
    ''' <returns>
    ''' Enum LauncherType reprezentujúci typ launchera
    ''' </returns>
    Private Function DetectLauncher() As LauncherType
        ' Slovník pre mapovanie nadradených procesov na enum
        Dim launcherMap As New Dictionary(Of String, LauncherType)(StringComparer.OrdinalIgnoreCase) From {
            {"cmd", LauncherType.Cmd},
            {"powershell", LauncherType.PowerShell},
            {"pwsh", LauncherType.Pwsh},
            {"windowsterminal", LauncherType.WindowsTerminal},
            {"wt", LauncherType.WindowsTerminal},
            {"conhost", LauncherType.ConHost},
            {"explorer", LauncherType.Explorer},
            {"devenv", LauncherType.VisualStudio}
        }

        ' Any failure inside the walk falls through to the console check below instead of reaching
        ' the caller.
        Try
            Dim currentProcess As Process = Process.GetCurrentProcess()

            ' Začiatočné procesové ID
            Dim parentPid As Integer = currentProcess.Id

            ' Prejde max. MAX_GENERATIONS generácií vyššie ako prevencia pred nekonečným cyklom
            For i As Integer = 1 To MAX_GENERATIONS
                ' GetParentProcessId vráti ID nadradeného procesu, alebo neplatnú hodnotu
                Dim newParentPid As Integer = GetParentProcessId(parentPid)
                ' GetParentProcessId returns -1 on failure or when WMI has no row, and 0 also ends
                ' the walk.
                If newParentPid <= 0 Then
                    Exit For ' Žiadny nadradený proces
                End If

                ' Získa nadradený proces pomocou ID
                Dim parentProcess As Process = Nothing
                ' When the parent has exited or cannot be opened, the walk continues from its ID.
                ' A vanished ID then usually yields -1 on the next round and stops the loop.
                Try
                    parentProcess = Process.GetProcessById(newParentPid)
                Catch
                    ' Proces už neexistuje alebo nie je prístupný
                    parentPid = newParentPid
                    Continue For
                End Try

                ' Z názvu procesu (bez prípony .exe) zistí typ launchera, ak existuje v mape
                Dim processName As String = parentProcess.ProcessName
                ' ProcessName has no ".exe", so the map keys are bare names, and the map ignores
                ' case, so "CMD" matches. The nearest match wins: for a chain app → cmd →
                ' WindowsTerminal the result is Cmd, because cmd is checked first.
                If launcherMap.ContainsKey(processName) Then
                    Return launcherMap(processName)
                End If

                ' Pokračuje s ďalším nadradeným procesom
                parentPid = newParentPid
            Next
        Catch
            ' Zachytáva prípadné výnimky pri získavaní nadradeného procesu
        End Try

        ' Kontrola, či je konzola pripojená
        If Not Console.IsInputRedirected AndAlso Not Console.IsOutputRedirected AndAlso Not Console.IsErrorRedirected Then
            ' Reached only when no ancestor matched. With none of the three standard streams
            ' redirected the result is UnknownConsole; with any of them redirected it is None.
            Return LauncherType.UnknownConsole
        Else
            Return LauncherType.None
        End If
    End Function


    ''' <summary>
    ''' Získa ID nadradeného procesu pomocou WMI dotazu na Win32_Process.
    ''' </summary>
    Private Function GetParentProcessId(pid As Integer) As Integer
        Try
            ' The ID is an Integer, so only digits end up in the WQL text.
            Dim query As String = $"SELECT ParentProcessId FROM Win32_Process WHERE ProcessId = {pid}"
            Using searcher As New ManagementObjectSearcher(query)
                For Each obj As ManagementObject In searcher.Get()
                    Dim parentId As Object = obj("ParentProcessId")
                    If parentId IsNot Nothing Then
                        ' The first row with a non-null value wins; Convert.ToInt32 turns the
                        ' unsigned WMI value into an Integer.
                        Return Convert.ToInt32(parentId)
                    End If
                Next
            End Using
        Catch
            ' Ak zlyhá, vráti neplatnú hodnotu
        End Try
        ' Returned both when the query throws and when no process with that ID exists.
        Return -1
    End Function

#End Region

    ''' <summary>
    ''' Shows a modal picker for a persistent type. Without a unit of work one is created from
    ''' SpolocneAppData.TypUow, with AplikaciaData passed to its constructor. A public shared
    ''' GridForm field on the class selects a custom form; otherwise the generic frmVyberZGridu is
    ''' used.
    ''' </summary>
    Public Shared Sub ZobrazGridZaTypTabuly(ByVal lAplikaciawin As AplikaciaWin, ByVal TypObjektu As Type, Optional ByVal lEditMod As EditMod = EditMod.Oprava, Optional ByVal lEditUOW As UnitOfWorkSun = Nothing)
        Dim oVybrana As XPObjectBase = Nothing
        Dim oFiltracia As XPObjectBase
        Dim CiselnikovyType As Type
        Dim luow As UnitOfWorkSun
        Dim oCrit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        CiselnikovyType = TypObjektu
        If lEditUOW Is Nothing Then
            luow = CType(Activator.CreateInstance(lAplikaciawin.AplikaciaData.SpolocneAppData.TypUow, lAplikaciawin.AplikaciaData), UnitOfWorkSun)

        Else
            luow = lEditUOW

        End If

        oFiltracia = Nothing

        Dim Table As DevExpress.Xpo.Metadata.XPClassInfo
        ' Class metadata comes from the XPO dictionary of the session, so TypObjektu must be a
        ' class that the session knows.
        Table = CType(luow, DevExpress.Xpo.Session).Dictionary.GetClassInfo(CiselnikovyType)

        Dim frm As bXtraForm = Nothing
        ' GetField without binding flags finds only public fields, and GetValue(Nothing) reads it
        ' as a shared field.
        Dim fldot As FieldInfo = Table.ClassType.GetField("GridForm")

        Dim TypFormConstruct As Type = Nothing
        If fldot IsNot Nothing Then
            TypFormConstruct = CType(fldot.GetValue(Nothing), Type)
        End If

        ' Holding Ctrl while opening forces the generic picker even when a custom form is
        ' registered.
        If Control.ModifierKeys.HasFlag(Keys.Control) Then
            TypFormConstruct = Nothing

        End If
        If TypFormConstruct IsNot Nothing Then
            Dim lAparametre() As Object = Nothing
            Dim np As New GridFormParametre
            np.RezimFormu = eFormRezim.Vyber
            np.Criteria = oCrit
            lAparametre = New Object() {lAplikaciawin}
            ' The custom form type must have a constructor that takes only an AplikaciaWin,
            ' because that is the single argument passed.
            frm = CType(Activator.CreateInstance(TypFormConstruct, lAparametre), bXtraForm)
            frm.FormEditMod = lEditMod

        Else
            ' The generic picker gets the type, the unit of work, this instance, null criteria,
            ' Nothing and 0.
            frm = New frmVyberZGridu(CiselnikovyType, luow, lAplikaciawin, oCrit, Nothing, 0D)
            frm.FormEditMod = lEditMod

        End If
        ' The form is disposed right after the modal dialog returns.
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' infoValue is ignored; only text B of the open splash changes.
    ''' </summary>
    Public Shared Sub AktualizujProgressSQL(ByVal info1 As String, ByVal infoValue As Integer)
        SplashUpdateTextB(info1)

    End Sub

    ''' <summary>
    ''' Without coordinates the tooltip appears at the centre of the main form's client area, e.g.
    ''' (400, 300) for an 800×600 area. Seconds become milliseconds, so 2.5 gives 2500. MainForm
    ''' must exist.
    ''' </summary>
    Public Shared Sub Notifikacia(ByVal text As String, ByVal dlzkaZobrazeniaSekundy As Decimal, Optional x As Integer? = Nothing, Optional y As Integer? = Nothing)
        Dim xStred As Integer = MainForm.ClientSize.Width \ 2
        Dim yStred As Integer = MainForm.ClientSize.Height \ 2
        Dim xAktual As Integer = If(x.HasValue, x.Value, xStred)
        Dim yAktual As Integer = If(y.HasValue, y.Value, yStred)
        Dim TTLD As ToolTip = New ToolTip()
        TTLD.Show(text, MainForm, xAktual, yAktual, CInt(dlzkaZobrazeniaSekundy * 1000D))

    End Sub

    ''' <summary>
    ''' Closing any earlier wait indicator first keeps only one open, now owned by the given form.
    ''' </summary>
    Public Shared Sub WaitKolieskoAKratkyTextStart(ByVal kratkyNadpis As String, ByVal kratkyText As String, ParentFormAkaMeFindForm As Form)
        WaitKolieskoAKratkyTextEnd()
        SpolFun.WaitForStartApp(True, kratkyText, kratkyNadpis, ParentFormAkaMeFindForm, Nothing, False)

    End Sub

    Public Shared Sub WaitKolieskoAKratkyTextEnd()
        ' Hides the wait indicator; the same argument set is used by the other hide calls in this
        ' file.
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

    End Sub

    Public Shared Sub WaitCursorStart()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

    End Sub

    Public Shared Sub WaitCursorEnd()
        Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Public Shared Sub ProgressBarInit(nadpis As String, pocetSpolu As Integer)
        ' Code -1 opens the progress splash with pocetSpolu as the maximum, and Cancel is passed
        ' as True, so the cancel button is shown.
        AktualizujProgress(nadpis, String.Empty, pocetSpolu.ToString(), -1, True, False)

    End Sub

    ''' <summary>
    ''' Opens a bar with maximum 10 and then sets it to 9, so it shows nearly full under the saving
    ''' title.
    ''' </summary>
    Public Shared Sub ProgressBarInitAndShowSavingText()
        AktualizujProgress("Ukladám...", String.Empty, 10.ToString(), -1, True, False)
        ProgressBarUpdate("", 9)

    End Sub
    ''' <summary>
    ''' zrusit lands in the Cancel slot, which only codes -1 and -10 read, so it has no effect for
    ''' ordinary values. A pocetTeraz of 0 or a negative control code is treated as a command, not
    ''' as a position.
    ''' </summary>
    Public Shared Sub ProgressBarUpdate(aktualnyText As String, pocetTeraz As Integer, Optional ByVal zrusit As Boolean = False)
        AktualizujProgress(aktualnyText, String.Empty, String.Empty, pocetTeraz, zrusit, False)

    End Sub

    ''' <summary>
    ''' Reads the shared cancel flag and resets it, so a single press of cancel is reported to one
    ''' caller only.
    ''' </summary>
    Public Shared Function ProgressBarUpdate(aktualnyText As String, pocetTeraz As Integer) As Boolean


        AktualizujProgress(aktualnyText, String.Empty, String.Empty, pocetTeraz, False, False)
        Dim lcancel As Boolean = PomocneFunkcie.ProgressCancelled
        If lcancel Then
            PomocneFunkcie.ProgressCancelled = False
        End If
        Return lcancel

    End Function
    Public Shared Sub ProgressBarClose()
        ' Code -3 closes the splash without showing a wait indicator afterwards.
        AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub

    ''' <summary>
    ''' Informuje používateľa o priebehu dlhotrvajúceho procesu.
    ''' </summary>
    ''' <param name="info1">Text info</param>
    ''' <param name="info2">Text info2.</param>
    ''' <param name="info3">Pre infoValue -1 a -10 maximálna hodnota progress baru (číslo ako text), pre infoValue 0 tretí riadok výstrahy.</param>
    ''' <param name="infoValue">Ak je >= 0, tak aktuálny stav (Value pre ProgresBar), inak je ovládací kód:
    ''' 0 Zobrazí výstrahu
    ''' -1 Zobrazí sa Splash s progresBarom s Max hodnotou info3
    ''' -2 Zatvorí Splash a zapne čakanie
    ''' -3 Zatvorí Splash
    ''' -7 Zmení iba TextB
    ''' -8 Zatvorí druhý progress bar
    ''' -10 Zmení mainText, itemText a Maximum (info3 obsahuje ciselnú hodnotu)
    ''' -11 Zmení iba TextA
    ''' </param>
    ''' <param name="Cancel">Pre infoValue -1 a -10 určuje, či sa zobrazí tlačidlo na zrušenie.</param>
    ''' <param name="Progress2">Ak je True, infoValue a info2 sa týkajú druhého progress baru.</param>
    ''' <remarks></remarks>
    Public Shared Sub AktualizujProgress(info1 As String, info2 As String, info3 As String, infoValue As Integer, Optional Cancel As Boolean = False, Optional Progress2 As Boolean = False)
        ' On a background thread, such as a thread-pool or BackgroundWorker thread, this and every
        ' splash helper below return without doing anything, so progress only shows when called
        ' from a foreground thread.
        If Thread.CurrentThread.IsBackground Then Exit Sub

        Select Case infoValue
            ' Value 0 shows a warning instead of moving the bar, so position 0 cannot be set
            ' through this method.
            Case 0
                'vykričník, info = nadpis
                Info.Vystraha(New String() {info1, info2, info3})
            ' CInt on info3 throws when the text is not numeric, including an empty string.
            Case -1
                'vytvorenie progresbaru
                SplashInit(CInt(info3), info1, info2, "", True, Cancel)
            Case -10 'Zmení mainText, itemText a Maximum (info3 obsahuje ciselnú hodnotu)
                SplashMainUpdate(CInt(info3), info1, info2, Cancel, Progress2)
            Case -11 'Zmení iba TextA
                SplashUpdateTextA(info1)
            Case -7
                SplashUpdateTextB(info1)
            Case -8
                Progress2Close()
            Case -2

                'zatvorenie Splash screenu
                SplashClose(True)
            Case -3
                'zatvorenie Splash screenu
                SplashClose()
            ' Positive values, and any negative value not listed above, go to SplashUpdate as a
            ' bar position.
            Case Else
                'updatovanie progresbaru
                SplashUpdate(info1, info2, infoValue, Progress2)
        End Select

    End Sub

    ''' <summary>
    ''' With Progress2 only text B and the second maximum change; MainText and Cancel are ignored on
    ''' that path.
    ''' </summary>
    Public Shared Sub SplashMainUpdate(Dlzka As Integer, MainText As String, TextA As String, Optional Cancel As Boolean = False, Optional Progress2 As Boolean = False)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default Is Nothing Then Exit Sub
        If Progress2 Then
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextB, TextA)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgress2Max, Dlzka)

        Else
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowCancelButton, Cancel)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowMainText, MainText)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextA, TextA)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgressMax, Dlzka)
            ' The taskbar maximum follows only while the main form is visible, matching the mode
            ' set in SplashInit.
            If MainForm IsNot Nothing AndAlso MainForm.Visible Then
                MainForm.oTaskbarAssistant.ProgressMaximumValue = Dlzka
            End If

        End If

    End Sub
    Public Shared Sub SplashInit(
                                Dlzka As Integer, MainText As String, Optional TextA As String = "", Optional textB As String = "",
                                Optional VypniWait As Boolean = True, Optional Cancel As Boolean = False
                                )


        If Thread.CurrentThread.IsBackground Then Exit Sub

        ' By default the wait indicator is closed first, so it does not stay on top of the
        ' progress splash.
        If VypniWait Then
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        End If
        If MainForm IsNot Nothing Then
            ' A hidden main form, or one that asks for it through ShowProgressForm, gets the full
            ' progress form; a visible one gets the title-style form and taskbar progress in
            ' Normal mode. With no main form nothing is shown and IsProggresDialog keeps its
            ' previous value.
            If Not MainForm.Visible Or MainForm.ShowProgressForm Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(MainForm, GetType(SplashScreenProgress), False, False, False)
                SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.Refresni, Cancel)

            Else
                MainForm.oTaskbarAssistant.ProgressMode = Taskbar.Core.TaskbarButtonProgressMode.Normal 'Nastaví bežný stav
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(MainForm, GetType(SplashScreenProgressTitle), False, False, False)
            End If
            IsProggresDialog = True

        End If
        ' Initial texts and maximum are sent to whichever splash is current, using the
        ' SplashScreenProgress command set.
        If SplashScreenManager.Default IsNot Nothing Then
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowCancelButton, Cancel)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowMainText, MainText)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextA, TextA)
            SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgressMax, Dlzka)
            If MainForm IsNot Nothing AndAlso MainForm.Visible Then
                MainForm.oTaskbarAssistant.ProgressMaximumValue = Dlzka
            End If

        End If

    End Sub

    Public Shared Sub SplashUpdateTextA(infoA As String)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default Is Nothing Then Exit Sub
        SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextA, infoA)

    End Sub

    Public Shared Sub SplashUpdateTextB(infoB As String)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default Is Nothing Then Exit Sub
        SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextB, infoB)

    End Sub
    ''' <summary>
    ''' Nothing is sent unless SplashInit opened the dialog. The taskbar follows only the first bar
    ''' and only for non-negative values, and the second bar gets its value without text changes.
    ''' </summary>
    Public Shared Sub SplashUpdate(InfoA As String, infoB As String, infoValue As Integer, Optional Progress2 As Boolean = False)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default IsNot Nothing Then
            If IsProggresDialog Then
                If Not Progress2 Then
                    If infoValue >= 0 Then
                        If MainForm IsNot Nothing AndAlso MainForm.Visible Then
                            MainForm.oTaskbarAssistant.ProgressCurrentValue = infoValue
                        End If
                    End If
                End If
                If Progress2 Then
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgress2, infoValue)

                Else
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgress, infoValue)
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextA, InfoA)
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShowItemTextB, infoB)

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Failures while hiding or showing the splash are swallowed, so this never interrupts the
    ''' caller.
    ''' </summary>
    Public Shared Sub SplashShownHiden(hiden As Boolean)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default IsNot Nothing Then
            Try
                If hiden Then
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.HidenForm, False)

                Else
                    SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.ShownForm2, False)

                End If

            Catch ex As Exception

            End Try

        End If

    End Sub
    Private Shared Sub Progress2Close()
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If SplashScreenManager.Default IsNot Nothing Then
            Try
                SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.SetProgress2Close, False)

            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Order: reset taskbar progress, clear the dialog flag, send Koniec so the form can finish,
    ''' close it and hide the wait indicator. Any remaining Default is then disposed, and ZapniWait
    ''' (code -2) shows the wait indicator at the end.
    ''' </summary>
    Public Shared Sub SplashClose(Optional ZapniWait As Boolean = False)
        If Thread.CurrentThread.IsBackground Then Exit Sub
        If MainForm IsNot Nothing AndAlso MainForm.Visible Then
            MainForm.oTaskbarAssistant.ProgressMode = Taskbar.Core.TaskbarButtonProgressMode.NoProgress 'Nastaví stav na prázdny.
        End If

        IsProggresDialog = False
        If SplashScreenManager.Default IsNot Nothing Then
            Try
                SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommandSun.Koniec, False)

            Catch ex As Exception

            End Try
            SplashScreenManager.CloseForm(False)
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        End If
        If SplashScreenManager.Default IsNot Nothing Then
            SplashScreenManager.Default.Dispose()
        End If
        If ZapniWait Then
            SpolFun.WaitForStartApp(True, "PS", "ČP", Nothing, Nothing, False)
        End If

    End Sub

    ''' <summary>
    ''' Many helpers check this for Nothing, because it stays unset until a main form is created.
    ''' </summary>
    Public Shared ReadOnly Property MainForm() As bMDIMain
        Get
            Return AplikaciaWin._MainForm
        End Get
    End Property
    ''' <summary>
    ''' Leaves the form's icon unchanged when the application has none.
    ''' </summary>
    Public Sub PridelAplikacnuIconu(ByVal KtoryForm As Form)
        If Me.SpolocneAppWin.IkonaAplikacie IsNot Nothing Then
            KtoryForm.Icon = Me.SpolocneAppWin.IkonaAplikacie
        End If

    End Sub

    ''' <summary>
    ''' Creates the main form and links it back without login, data initialisation or a message
    ''' loop.
    ''' </summary>
    Public Sub simplystart(ByVal lHlavneOknoMDI As Type)
        AplikaciaWin._MainForm = CType(Activator.CreateInstance(lHlavneOknoMDI), bMDIMain)
        AplikaciaWin._MainForm.AplikaciaWin = Me
    End Sub

    ''' <summary>
    ''' Applies process-wide DevExpress report settings: CodeDOM layout deserialization is allowed
    ''' and report scripts run under a permission manager in Deny mode.
    ''' </summary>
    Public Sub StartDevexpressTlacovky()
        DevExpress.XtraReports.Configuration.Settings.Default.AllowCodeDomLayoutDeserialization = True
        ScriptPermissionManager.GlobalInstance = New ScriptPermissionManager(ExecutionMode.Deny)

    End Sub

    Public Sub Start(ByVal lHlavneOknoMDI As Type)
        LogPrikazovehoRiadka.SpustenaMetoda(NameOf(AplikaciaWin), NameOf(Start))
        DevExpress.XtraReports.Configuration.Settings.Default.UserDesignerOptions.FieldListMaxExpandLevelOnSearch = 1

        ' CheckMutex sets AplicationIsRuning when another instance holds the mutex, and then
        ' nothing below runs.
        Me.SpolocneAppWin.CheckMutex()

        If Me.SpolocneAppWin.AplicationIsRuning Then
            LogPrikazovehoRiadka.Preskocene("Hlavné okno sa nespustilo, pretože EcoSun už beží.")
        Else
            Dim domena As AppDomain = AppDomain.CurrentDomain
            ' Publishes this instance in the AppDomain under the class name, so other code can
            ' fetch it with GetData.
            domena.SetData(NameOf(AplikaciaWin), Me)
            Skin.ZapnutieSkinov(Me, Nothing, False)
            DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
            Me.Srdce = New HeartBeat(Me.AplikaciaData)

            Dim Preslo As Boolean
            ' A user that is already set skips the login dialog and only goes through the lock
            ' check. The retry request is ignored here, so a locked user who declines simply ends
            ' with Preslo False.
            If Me.AplikaciaData.AktualnyUzivatel IsNot Nothing Then
                Dim lchcemOpakovat As Boolean = False
                PrihlasenieUzivatelaZamknutie(Me.AplikaciaData, Preslo, Me.AplikaciaData.AktualnyUzivatel.Oid, lchcemOpakovat)
            Else
                Preslo = Me.PrihlasenieUzivatela(Me, Me.AplikaciaData.AplikaciaCfg.AutoLogin)
            End If

            If Preslo Then
                LogPrikazovehoRiadka.Prihlasenie(Me.AplikaciaData.AktualneDatoveProstredie?.Nazov, Me.AplikaciaData.AktualnyUzivatel?.LoginMeno)
            Else
                LogPrikazovehoRiadka.Chyba("Prihlásenie do používateľského rozhrania sa nedokončilo.")
            End If

            ' LocalDB always gets case-insensitive server-mode filtering. MySQL gets it when the
            ' database collation differs from cp1250_general_ci. An empty or missing result also
            ' counts as different, because the null chain falls back to an empty string.
            Dim jeMssql As Boolean = SqlDataHelper.GetSQLEngineType(Me.AplikaciaData) = eSQLEngineType.MSSQLlocalDB
            Dim vlastneporadence As Boolean = False
            If SqlDataHelper.GetSQLEngineType(Me.AplikaciaData) = eSQLEngineType.MySQL Then
                Using unitOfWorkSun As New UnitOfWorkSun(Me.AplikaciaData)
                    Dim sqlKolaciaZnakov As String = CStr(If(unitOfWorkSun.ExecuteQuery("SHOW VARIABLES LIKE 'collation_database';")?.ResultSet?.FirstOrDefault()?.Rows?.FirstOrDefault()?.Values?.ElementAtOrDefault(1), String.Empty)) 'Výsledok sa nachádza v druhom stĺpci
                    vlastneporadence = sqlKolaciaZnakov <> "cp1250_general_ci"
                End Using
            End If
            If jeMssql OrElse vlastneporadence Then
                ServerModeCore.DefaultForceCaseInsensitiveForAnySource = True
            End If

            If Preslo Then
                ' One memory log per login per day: the name carries the login and the date
                ' formatted as ddMMyyyy.
                Systemove.MemoryLogFile = $"MemoryLog_{Me.AplikaciaData.AktualnyUzivatel.LoginMeno}_{DateTime.Now:ddMMyyyy}.txt"
                DataSpolFun.WriteMemoryLog("-----------------ŠTART------------------", Me.AplikaciaData)

                If Me.AplikaciaData.AktualnyUzivatel.JazykUIe = CType(0, eTypJazyka) AndAlso Not Me.AplikaciaData.AktualnyUzivatel.JazykUIe.Equals(Me.AplikaciaData.SpolocneAppBase.SkratkaJazyka) Then
                    Me.AplikaciaData.SpolocneAppBase.SkratkaJazyka = Me.AplikaciaData.AktualnyUzivatel.JazykUIe
                    ZapniCultureInfo(Me.AplikaciaData.SpolocneAppBase.SkratkaJazyka)

                End If
                ' The main form is created only after a successful login, so MainForm stays
                ' Nothing when login fails.
                AplikaciaWin._MainForm = CType(Activator.CreateInstance(lHlavneOknoMDI), bMDIMain)
                AplikaciaWin._MainForm.AplikaciaWin = Me

                If Me.SpolocneAppWin.StartInSilentMode Then
                    AplikaciaWin._MainForm.jeMdiMainOkno = True
                    AplikaciaWin._MainForm.Opacity = 5
                End If

                LogPrikazovehoRiadka.Info("Používateľ je prihlásený. Inicializujú sa dáta a hlavné okno.")
                ' Conversion and parameter loading must finish before InicializujDalsieObjekty.
                ' The base version of that method returns False, meaning no interruption.
                Me.InicializujData(EcoSpustit.Startovacieparametre, False)
                Dim prerusenie As Boolean = Me.InicializujDalsieObjekty()

                If prerusenie Then
                    LogPrikazovehoRiadka.Chyba("Inicializácia aplikácie vyžiadala ukončenie pred zobrazením hlavného okna.")
                End If

                ' With Melvavel, an interrupted start ends before the login is audited. Without
                ' Melvavel, it continues and ends through Koniec(True).
                If prerusenie And Me.AplikaciaData.SpolocneAppData.Melvavel Then
                    Me.Koniec()
                    Return

                End If
                ' A hard conversion request is consumed by the initialisation above, so it is
                ' reset to none.
                If Me.AplikaciaData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.TvrdaKonverzia Then
                    Me.AplikaciaData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Ziadna
                End If
                ' Permissions are loaded after the data initialisation above and before the
                ' license check, the heartbeat and the main window menus.
                Me.AplikaciaData.NacitajOpravnenieAktualnehoUzivatela(False)

                Me.KontrolaLicencie()
                Me.SpolocneAppWin.vyrobApWinRokov()

                ' The heartbeat refreshes the login lock only when timers are enabled.
                If Not Me.AplikaciaData.SpolocneAppData.NoTimers Then
                    Me.Srdce.Start()

                End If
                MainForm.AplikaciaData = Me.AplikaciaData
                MainForm.LayNew.oAplikaciaData = Me.AplikaciaData
                ' In silent mode the window starts minimized and fully transparent.
                If MainForm.AplikaciaWin.SpolocneAppWin.StartInSilentMode Then
                    CType(MainForm, Form).WindowState = FormWindowState.Minimized
                    MainForm.Opacity = 0
                End If

                MainForm.PripravOknaNaMenu()
                MainForm.NadpisHlavnehoOkna()

                ' Hardware info and the login audit are written before the message loop; the
                ' logout audit follows after the loop ends on either path.
                Me.ZapisPocitacHwInfo()
                Me.ZapisLoginDoAuditlogu()

                If Not prerusenie Then
                    LogPrikazovehoRiadka.Info("Spúšťa sa hlavné okno EcoSunu.")
                    AddHandler MainForm.Shown, AddressOf Me.ZapisZobrazenieHlavnehoOkna
                    ' Application.Run blocks until the main form closes. The Koniec call that
                    ' follows does nothing if shutdown already ran from inside the form.
                    Application.Run(MainForm)
                    Me.Koniec()
                Else
                    ' An interrupted start without Melvavel never shows the window and shuts down
                    ' with the flag that lets KoniecKoniec start a new process.
                    Me.Koniec(True)
                End If

                Me.ZapisLogoutDoAuditlogu()
                DataSpolFun.WriteMemoryLog("-----------------KONIEC------------------", Me.AplikaciaData)

            End If

        End If

    End Sub

    ''' <summary>
    ''' One-shot handler: it detaches itself on the first Shown and ends the command-line log unless
    ''' the -oESO switch was given.
    ''' </summary>
    Private Sub ZapisZobrazenieHlavnehoOkna(sender As Object, e As EventArgs)
        RemoveHandler CType(sender, Form).Shown, AddressOf Me.ZapisZobrazenieHlavnehoOkna

        LogPrikazovehoRiadka.Info("Hlavné okno EcoSunu sa spustilo.")
        If Not LogPrikazovehoRiadka.JePrikaz("-oESO") Then
            LogPrikazovehoRiadka.Ukonci(False)
        End If
    End Sub
    Private Sub ZapisLoginDoAuditlogu()
        ' Both audit rows carry the computer name and the local IPv4 address.
        DataSpolFun.ZapisLog(Me.AplikaciaData, "Funkcia", "Prihlásenie", "Prihlásenie", $"PC: {VratPocitacNazov()}. IP: {DajMojuIPv4()}", Nothing)
    End Sub
    Private Sub ZapisLogoutDoAuditlogu()
        DataSpolFun.ZapisLog(Me.AplikaciaData, "Funkcia", "Odhlásenie", "Odhlásenie", $"PC: {VratPocitacNazov()}. IP: {DajMojuIPv4()}", Nothing)
    End Sub

    ''' <summary>
    ''' These need Start to have created the heartbeat; otherwise Srdce is Nothing.
    ''' </summary>
    Public Sub SuspendHeartBeat()
        Me.Srdce.Suspend()
    End Sub
    Public Sub ResumeHeartBeat()
        Me.Srdce.Resume()
    End Sub

    Protected Overridable Sub KontrolaLicencie()
    End Sub
    Protected Overridable Sub ZapisPocitacHwInfo()
    End Sub

    Private Sub MainFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets the shutdown flag first, so re-entrant Koniec or Zastupovanie calls exit at once. It
    ''' then stops the heartbeat, waits for the audit writer, releases locks, deletes the temp
    ''' folder and saves the skin. MainForm is used without a null check.
    ''' </summary>
    Private Sub KoniecCore()
        Me.SpolocneAppWin.UzBolSpustenyKoniec = True
        MainForm.VynutenyKoniecApp = True
        If Me.Srdce IsNot Nothing Then
            Me.Srdce.Koniec(Me.AplikaciaData)
        End If
        DokonciAuditLog()
        Me.OdhlasenieUzivatela(Me.AplikaciaData)
        Subory.AdresarVymazat(Me.AplikaciaData.Cesty.Temp, True)
        Skin.UlozAktualnySkin(Me)

    End Sub

    ''' <summary>
    ''' Returns True when there is no writer, or when everything was written and no new emergency
    ''' entries appeared. Example: with 500 pending and a failed Flush(2000), a splash with maximum
    ''' 500 polls every 200 ms until the timeout. At 120 pending it shows "Zostáva 120 z 500" with
    ''' value 380.
    ''' </summary>
    Public Function DokonciAuditLog(Optional timeoutMs As Integer = 60000) As Boolean
        Dim zapisovac As AuditLogZapisovac = Nothing
        Try
            ' A throwing property is treated like a missing writer.
            zapisovac = Me.AplikaciaData?.AuditLogZapisovacExistujuci
        Catch ex As Exception
        End Try
        If zapisovac Is Nothing Then
            Return True
        End If

        ' OrElse means Flush runs only when something is pending.
        Dim prazdny As Boolean = (zapisovac.Nevybavene = 0) OrElse zapisovac.Flush(2000)
        If Not prazdny Then
            Dim zvysych As Integer = zapisovac.Nevybavene
            Dim splasVytvoreny = False
            Try
                SplashInit(zvysych, "Dokončuje sa zápis histórie zmien", "Aplikácia sa zavrie po dokončení", String.Empty)
                splasVytvoreny = True
                Dim stopky = Stopwatch.StartNew()
                While zapisovac.Nevybavene > 0 AndAlso stopky.ElapsedMilliseconds < timeoutMs
                    SplashUpdate($"Zostáva {zapisovac.Nevybavene} z {zvysych}", String.Empty, zvysych - zapisovac.Nevybavene)
                    Thread.Sleep(200)
                End While
            Catch ex As Exception
                ' If the splash loop fails, one blocking Flush with the full timeout replaces it.
                zapisovac.Flush(timeoutMs)
            Finally
                If splasVytvoreny Then SplashClose()
            End Try
            prazdny = (zapisovac.Nevybavene = 0)
        End If

        ' Comparing with the last reported count makes a later call warn only about entries that
        ' fell into the emergency file since then.
        Dim toDatabazyNieJeAleSpadnuteDoNudze = (zapisovac.PocetNudzovych > Me._oznameneNudzoveAuditLogy)
        If toDatabazyNieJeAleSpadnuteDoNudze Then
            Me._oznameneNudzoveAuditLogy = zapisovac.PocetNudzovych
        End If

        ' Entries stored nowhere take priority over entries that reached only the emergency file;
        ' both cases return False.
        If Not prazdny Then
            Info.Vystraha({
                "Históriu zmien sa zatiaľ nepodarilo zabezpečiť.",
                $"{zapisovac.Nevybavene} záznamov nie je v databáze ani v núdzovom súbore.",
                "Zapisovač ich skúša opakovane; podrobnosti sú v Error.txt."
            })
            Return False
        ElseIf toDatabazyNieJeAleSpadnuteDoNudze Then
            Info.Vystraha({
                "Históriu zmien sa nepodarilo dopísať do databázy.",
                "Nezapísané záznamy sú v súbore " & zapisovac.NudzovySubor,
                "Podrobnosti sú v Error.txt."
            })
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The shutdown flag makes repeated calls no-ops. An InvalidOperationException whose message
    ''' text contains "Collection was modified" triggers one retry; any other is rethrown, and a
    ''' second failure propagates.
    ''' </summary>
    Public Overridable Sub Koniec(Optional ByVal lPrehlasenie As Boolean = False)
        If Me.SpolocneAppWin.UzBolSpustenyKoniec Then Exit Sub
        Me.KoniecCore()
        Me.prehlasenie = lPrehlasenie

        Try
            KoniecKoniec()
        Catch exOp As InvalidOperationException
            If exOp.Message.Contains("Collection was modified") Then
                KoniecKoniec()
            Else
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Both branches request exit. When relogin is requested and no form remains open afterwards, a
    ''' new instance starts with -FORCE.
    ''' </summary>
    Private Sub KoniecKoniec()
        If Not Me.prehlasenie Then
            Application.Exit()
        Else
            Application.Exit()
            If Application.OpenForms.Count = 0 Then
                Systemove.Spust(Application.ExecutablePath, ProcessWindowStyle.Normal, False, False, New String() {"-FORCE"})

            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the shutdown core and starts a new process with one quoted argument, e.g.
    ''' "-ZASTUP:Firma;abc" for environment Firma and login abc. It then exits without setting the
    ''' relogin flag.
    ''' </summary>
    Public Overridable Sub Zastupovanie(ByVal pUzivatel As tUzivatel)
        If Me.SpolocneAppWin.UzBolSpustenyKoniec Then Exit Sub
        Me.KoniecCore()
        Systemove.Spust(Application.ExecutablePath, ProcessWindowStyle.Normal, False, False, New String() {$"""-ZASTUP:{Me.AplikaciaData.AktualneDatoveProstredie.Nazov};{pUzivatel.LoginMeno}"""})
        Application.Exit()

    End Sub

    ''' <summary>
    ''' The label forms a loop: when the lock check asks for a retry, the data-environment dialog
    ''' opens again. A cancelled dialog returns False, and UkonciDPMDB runs once the loop is left.
    ''' </summary>
    Public Overridable Function PrihlasenieUzivatela(
                       ByRef lAplikaciaWin As AplikaciaWin,
                       Optional ByVal AutoPrihlasenie As Boolean = False
                       ) As Boolean


        Dim Preslo As Boolean = False
        Dim SprDPm As New SpravaDatovehoProstredia(lAplikaciaWin)
        Dim lAplikaciaData As AplikaciaData = lAplikaciaWin.AplikaciaData
        Dim UzivatelOid As Guid
        Dim chcemOpakovat As Boolean = False

prihlasovanie:
        If SprDPm.AutoStart(AutoPrihlasenie, "", "", True) Then
            lAplikaciaData.SpolocneAppBase.Zastupovanie = SprDPm.JeZastupovanie
            ' Guid.Parse throws when PrihlasenyUzivatel is not a GUID.
            UzivatelOid = Guid.Parse(SprDPm.PrihlasenyUzivatel)
            If SprDPm.NastavDefaultDataLayer(SprDPm) Then
                PrihlasenieUzivatelaZamknutie(lAplikaciaData, Preslo, UzivatelOid, chcemOpakovat)

            End If

        Else
            chcemOpakovat = False
            Preslo = False

        End If
        If chcemOpakovat Then
            GoTo prihlasovanie

        End If
        SprDPm.UkonciDPMDB()
        Return Preslo

    End Function

    ''' <summary>
    ''' Loads the user and creates the base tables before checking the heartbeat lock. An unlocked
    ''' user is locked and passes. For a locked one the message shows 60 minus CakanyCas seconds
    ''' with a minimum of 1, so 45 gives 15 and 60 gives 1. Debug mode then forces the login,
    ''' otherwise the user decides; declining asks for a retry.
    ''' </summary>
    Private Shared Sub PrihlasenieUzivatelaZamknutie(lAplikaciaData As AplikaciaData, ByRef Preslo As Boolean, UzivatelOid As Guid, ByRef chcemOpakovat As Boolean)

        lAplikaciaData.AktualnyUzivatel = DataSpolFun.UzivatelByOid(UzivatelOid, lAplikaciaData)
        chcemOpakovat = False

        Dim JeZamknuty = False
        Dim dalej As Boolean
        lAplikaciaData.VytvorZakladneTabulky()
        If ZamokData.JeZamknutyUzivatel(GetType(tHeartBeat), lAplikaciaData.AktualnyUzivatel, lAplikaciaData) Then
            Dim zobrazCas As Integer = CInt(60 - ZamokData.CakanyCas)
            If zobrazCas = 0 Then
                zobrazCas = 1
            End If
            Info.Oznam(New String() {
                     My.Resources.Resources.Používateľ_je_už_prihlásený,
                     String.Format(My.Resources.Resources.Prihláste_sa_pod_iným_kontom_a, zobrazCas)
                 })
            chcemOpakovat = True
            Preslo = False
            JeZamknuty = False

            If IsDebugMode Then
                JeZamknuty = True
            Else
                dalej = Info.Yn(New String() {
                         My.Resources.Resources.Chcete_ho_aj_napriek_tomu_prih
                     })
                If dalej Then
                    JeZamknuty = True

                End If
            End If

            ' Here JeZamknuty marks that the login goes ahead despite the lock, so the lock is
            ' taken over for this user.
            If JeZamknuty Then
                ZamokData.Zamkni(GetType(tHeartBeat), lAplikaciaData.AktualnyUzivatel.Oid, lAplikaciaData)
                chcemOpakovat = False
                Preslo = True
            End If

        Else
            chcemOpakovat = False
            ZamokData.Zamkni(GetType(tHeartBeat), lAplikaciaData.AktualnyUzivatel.Oid, lAplikaciaData)
            Preslo = True

        End If

    End Sub
    ''' <summary>
    ''' Without a current user nothing is released. Otherwise the user's locks, the locks of dead
    ''' sessions and the window lock are freed.
    ''' </summary>
    Public Sub OdhlasenieUzivatela(ByVal lAplikaciaData As AplikaciaData)
        If lAplikaciaData.AktualnyUzivatel Is Nothing Then Exit Sub
        ZamokData.OdomkniVsetko(lAplikaciaData, lAplikaciaData.AktualnyUzivatel)
        ZamokData.OdomkniVsetkoNezive(lAplikaciaData)
        ZamokWin.Odomkni(lAplikaciaData.AktualnyUzivatel, lAplikaciaData)
    End Sub
    ''' <summary>
    ''' Defaults to this instance's data. Parameters are initialised and loaded before any
    ''' conversion, and the conversion is skipped when MalKonverziu is set. A ClassicForm user
    ''' setting turns off DevExpress form skins for the whole process.
    ''' </summary>
    Public Overridable Sub InicializujData(ByVal coSpust As EcoSpustit, ByVal vymazkonstrain As Boolean, Optional AplikaciaDataRok As AplikaciaData = Nothing, Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Ziadne)
        If AplikaciaDataRok Is Nothing Then
            AplikaciaDataRok = Me.AplikaciaData
        End If

        AplikaciaDataRok.InitParametre()
        AplikaciaDataRok.NaplnParametre(Nothing)
        If Not MalKonverziu Then
            Dim lKonverzie As Konverzie = New Konverzie(AplikaciaDataRok, coSpust)
            lKonverzie.SpustitVymazReKey = vymazkonstrain
            lKonverzie.Konvertuj(naplnenieCiselnikov)
            lKonverzie.Dispose()
        End If

        If AplikaciaDataRok.NastaveniaFw.Uzivatel.ClassicForm Then
            DevExpress.Skins.SkinManager.DisableFormSkins()
        End If
    End Sub

    ''' <summary>
    ''' Prvotné vytvorenie vzdialenej prevádzky. Táto aplikácia ho nepodporuje.
    ''' </summary>
    ''' <param name="prostredie"></param>
    ''' <param name="connectionStringDatovychProstredi"></param>
    ''' <param name="predZmazanim"></param>
    ''' <returns></returns>
    Public Overridable Function RemoteForceInit(ByVal prostredie As tDatoveProstredie, connectionStringDatovychProstredi As String, Optional predZmazanim As Action = Nothing) As Boolean
        ' Always throws; derived applications that support remote environments override it.
        Throw New NotSupportedException("Táto aplikácia nepodporuje prvotné vytvorenie vzdialenej prevádzky.")
    End Function

    Public Overridable Sub SynchronizujRemote()
    End Sub

    ''' <summary>
    ''' False means startup continues; Start treats True as a request to stop before the main
    ''' window.
    ''' </summary>
    Public Overridable Function InicializujDalsieObjekty() As Boolean
        Return False
    End Function

    Public Overridable Sub AktualizujPrihlaseneho(ByVal luzivatel As tUzivatel)
    End Sub

    Public Overridable Sub About()
        Dim lAbout As New frmAbout()
        lAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shallow copy: the clone shares every reference field, and only ClonovaneApp differs.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Dim apv As AplikaciaWin = CType(Me.MemberwiseClone, AplikaciaWin)
        apv.ClonovaneApp = True
        Return apv
    End Function

    ''' <summary>
    ''' Runs on a worker thread, where the splash helpers above are no-ops because such threads are
    ''' background threads.
    ''' </summary>
    Private Sub bwInitData_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwInitData.DoWork
        Me.InicializujData(EcoSpustit.Startovacieparametre, False)
    End Sub

    ''' <summary>
    ''' Signals SpolocneAppWin that data initialisation finished.
    ''' </summary>
    Private Sub bwInitData_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwInitData.RunWorkerCompleted
        Me.SpolocneAppWin.InitDataCompleted = True
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' The flag makes a second call do nothing. The data, SpolocneAppWin and the worker are
    ''' disposed whatever disposing is, so clones that share them lose them as well.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' DISPOSE MANAGED STATE (MANAGED OBJECTS).
            End If

            ' DISPOSE UNMANAGED STATE (UNMANAGED OBJECTS).
            ' SET LARGE FIELDS TO NULL.
            Me.AplikaciaData.Dispose()
            Me.AplikaciaData = Nothing
            Me.SpolocneAppWin.Dispose()
            If Me.bwInitData IsNot Nothing Then
                Me.bwInitData.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' The following code was added by VB.NET to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' DO NOT CHANGE THIS CODE. PUT CLEANUP CODE IN Dispose(disposing As Boolean) ABOVE.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Empty hook for opening the settings page with the given index.
    ''' </summary>
    Public Overridable Sub OtvorNastavenia(Index As Integer, Optional ParentForm As Form = Nothing)
    End Sub

    ''' <summary>
    ''' Exposes a shared read-only flag that is always False.
    ''' </summary>
    Public Class Properties
        Public Shared ReadOnly Property ZobrazovatPopisPrilohy As Boolean = False
    End Class

End Class
