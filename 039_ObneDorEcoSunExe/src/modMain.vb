' Starts the desktop application. Main counts the command-line arguments, runs the startup
' sequence, logs any exception and closes the log. The startup sequence sets up the process and
' the global error handlers, then registers the data and window bridge registries in that order.
' It builds the startup parameters and picks or creates the application data and window objects,
' then links them to one main object. If argument handling does not end the run, it opens the main
' MDI window, and it cleans up after that call returns. A watcher on the startup folder ends the
' process when a file named EcoSun.kill appears.
Option Explicit On
Option Infer On 

Imports System.Drawing.Imaging
Imports System.Resources
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Esw
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Lazily created singleton that maps module types to their data bridge objects and publishes
''' itself to the base class through SetInstance. Its overrides only forward to the base class.
''' </summary>
Public Class MostikyDataMain
    Inherits EcoSun.Data.MostikyDataEcoSun
    Private Shared _instance As MostikyDataMain

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub InitData(ByVal lAplikaciaData As Fw.Data.AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)
    End Sub

    Public Overrides Sub InitData(ByVal leAplikaciaTyp As Fw.Base.eAplikaciaTyp, ByVal lAplikaciaData As Fw.Data.AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(leAplikaciaTyp, lAplikaciaData, lenRocne)
    End Sub

    Public Overrides Sub InicializujRocneTabulky(ByVal leAplikaciaTyp As eAplikaciaTyp, ByVal lAplikaciaData As AplikaciaData)
        MyBase.InicializujRocneTabulky(leAplikaciaTyp, lAplikaciaData)
    End Sub

    Public Shared Function InitInstance() As MostikyDataMain
        Return Instance
    End Function

    ''' <summary>
    ''' Runs only from Instance, once, directly after construction. VtzDll and JuDll get window
    ''' bridges in MostikyWinMain but no data bridge here.
    ''' </summary>
    Private Sub Init()
        Mostiky.Add(EcoSun.Win.eAplikaciaTypEcosun.PamDll, New Data.MostikDataPamDll)
        Mostiky.Add(eAplikaciaTypEcosun.EswDll, New EcoSun.Data.Esw.MostikDataEswDll)
        Mostiky.Add(eAplikaciaTypEcosun.EscDll, New EcoSun.Data.Esc.MostikDataEscDll)
        Mostiky.Add(eAplikaciaTypEcosun.PuDll, New EcoSun.Data.Pu.MostikDataPuDll)
        Mostiky.Add(eAplikaciaTypEcosun.FenrevelDll, New EcoSun.Data.Fenrevel.MostikDataFenrevelDll)
        Mostiky.Add(eAplikaciaTypEcosun.MelvavelDll, New EcoSun.Data.Melvavel.MostikDataMelvavelDll)
    End Sub

    ''' <summary>
    ''' Init fills Mostiky before SetInstance, so the base class never sees an instance with an
    ''' empty registry.
    ''' </summary>
    Public Shared ReadOnly Property Instance As MostikyDataMain
        Get
            If _instance Is Nothing Then
                _instance = New MostikyDataMain
                _instance.Init()
                EcoSun.Data.MostikyDataEcoSun.SetInstance(_instance)
            End If
            Return _instance
        End Get
    End Property

End Class

''' <summary>
''' Window-side counterpart of MostikyDataMain, with the same lazy creation, fill and publish order.
''' InitInstance hands it back typed as the base class.
''' </summary>
Public Class MostikyWinMain
    Inherits MostikyWinEcosun

    Private Shared _instance As MostikyWinMain

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub InitMdiOkna(ByVal laplikaciwin As AplikaciaWin)
        MyBase.InitMdiOkna(laplikaciwin)
    End Sub

    Public Overrides Sub InitMdiOkna(ByVal leAplikaciaTyp As Fw.Base.eAplikaciaTyp, ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.InitMdiOkna(leAplikaciaTyp, lAplikaciaWin)
    End Sub

    Public Shared Function InitInstance() As MostikyWinEcosun
        Return Instance
    End Function

    Private Sub Init()
        Mostiky.Add(eAplikaciaTypEcosun.EswDll, New EcoSun.Win.Esw.MostikWinEswDll)
        Mostiky.Add(EcoSun.Win.eAplikaciaTypEcosun.PamDll, New EcoSun.Win.Pam.MostikWinPamDll)
        Mostiky.Add(eAplikaciaTypEcosun.VtzDll, New EcoSun.Win.Vtz.MostikWinVtzDll)
        Mostiky.Add(eAplikaciaTypEcosun.EscDll, New EcoSun.Win.Esc.MostikWinEscDll)
        Mostiky.Add(eAplikaciaTypEcosun.PuDll, New EcoSun.Win.Pu.MostikWinPuDll)
        Mostiky.Add(eAplikaciaTypEcosun.JuDll, New EcoSun.Win.Pu.MostikWinJuDll)
        Mostiky.Add(eAplikaciaTypEcosun.FenrevelDll, New EcoSun.Win.Fenrevel.MostikWinFenrevelDll)
        Mostiky.Add(eAplikaciaTypEcosun.MelvavelDll, New EcoSun.Win.Melvavel.MostikWinMelvavelDll)
    End Sub

    Public Shared ReadOnly Property Instance As MostikyWinMain
        Get
            If _instance Is Nothing Then
                _instance = New MostikyWinMain
                _instance.Init()
                EcoSun.Win.MostikyWinEcosun.SetInstance(_instance)
            End If
            Return _instance
        End Get
    End Property

End Class

Public Module Start

    ''' <summary>
    ''' WithEvents lets the Handles clause on FileKiller_Created receive the watcher's Created
    ''' events.
    ''' </summary>
    Private WithEvents FileKiller As System.IO.FileSystemWatcher

    ''' <summary>
    ''' The argument count leaves out the executable path: "EcoSun.exe /a /b" gives 3 elements and a
    ''' PocArg of 2. The log is started here only when there are arguments. Exceptions are logged
    ''' and rethrown, and Finally closes the log on both paths.
    ''' </summary>
    Public Sub Main()
        Dim PocArg As Integer
        PocArg = Environment.GetCommandLineArgs().Length - 1
        If PocArg > 0 Then
            LogPrikazovehoRiadka.Spusti(AppDomain.CurrentDomain.BaseDirectory, GetType(Start).Assembly.GetName().Version, PocArg)
        End If
        Try
            SpustiEcoSun()
        Catch ex As Exception
            LogPrikazovehoRiadka.Vynimka(ex, True)
            Throw
        Finally
            LogPrikazovehoRiadka.Ukonci(True)
        End Try
    End Sub

    Private Sub SpustiEcoSun()
        LogPrikazovehoRiadka.Info("Inicializácia aplikácie a knižníc.")
        ' Setting the current directory to the startup folder makes relative file paths resolve
        ' there.
        AssemblyResolver.LoadSQLiteAssembly()
        StartupOptimization.ActivateMultiCoreJit("profile")
        System.IO.Directory.SetCurrentDirectory(Application.StartupPath)

        ' The watcher reports only file-name changes in the top folder. Events are enabled after
        ' it is configured.
        FileKiller = New System.IO.FileSystemWatcher()
        FileKiller.NotifyFilter = IO.NotifyFilters.FileName
        FileKiller.Path = Application.StartupPath
        FileKiller.IncludeSubdirectories = False
        FileKiller.EnableRaisingEvents = True
        Systemove.VyvojarskyMod = Systemove.IsDebugMode

        ' Globální handler chyby v aplikaci
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf GlobalError.MyExceptionHandler
        AddHandler Application.ThreadException, AddressOf GlobalError.MyThreadHandler

        MostikyDataMain.InitInstance()

        Dim lEcoSunServices As New EcoSunServices
        Dim lAplikaciaMainEcosun As New AplikaciaMainEcoSun

        Dim lSpu As New SpustacieParametreEcoSun(Licencie.DefaultModul, lAplikaciaMainEcosun, lEcoSunServices)
        ' Starts at -1. The global is assigned only when NacitajCiExistuje returns True, so
        ' otherwise DemoDefaultModul keeps whatever value it already had.
        Dim lDemoDM As eAplikaciaTyp = CType(-1, eAplikaciaTyp)
        If SpustacieDefaultModuly.NacitajCiExistuje(lDemoDM) Then
            Data.StatickeGlobalnePremenne.DemoDefaultModul = lDemoDM
        End If

        MostikyWinMain.InitInstance()

        Dim AppData As AplikaciaDataEcosun
        Dim AppWin As AplikaciaWinEcoSun

        ' If the startup parameters can start the app, their window object and its data are
        ' reused. Otherwise fresh objects are built for the default module. MamForce is copied on
        ' both paths.
        If lSpu.MozemSpustiApp Then
            AppWin = lSpu.oAppWin
            AppWin.SpolocneAppWin.MamForce = lSpu.MamForce
            AppData = AppWin.AplikaciaData
        Else
            AppData = New AplikaciaDataEcosun(Licencie.DefaultModul, New Data.SpolocneAppDataEcoSun)
            AppWin = New AplikaciaWinEcoSun(AppData, New SpolocneAppWinEcoSun, lEcoSunServices)
            AppWin.SpolocneAppWin.MamForce = lSpu.MamForce
        End If

        ' The window is added under StartRot. The main object and the window then share the
        ' ROTDict owned by AppData, and both data and window point back to the main object.
        lAplikaciaMainEcosun.AddToDict(AppData.StartRot, AppWin)
        lAplikaciaMainEcosun.ROTDict = AppData.ROTDict
        AppWin.oAplikaciaMain = lAplikaciaMainEcosun
        AppWin.ROTDict = lAplikaciaMainEcosun.ROTDict
        AppData.oAplikaciaMainData = lAplikaciaMainEcosun

        AppWin.StartDevexpressTlacovky()

        ' Čistí log pri každom štarte.
        Select Case AppWin.CurrentLauncher
            Case LauncherType.AppWin, LauncherType.Rozpis, LauncherType.Schodzka, LauncherType.Reporty, LauncherType.RPZobraz
                LogPrikazovehoRiadka.Spusti(AppDomain.CurrentDomain.BaseDirectory, GetType(Start).Assembly.GetName().Version, Environment.GetCommandLineArgs().Length - 1)
        End Select
        LogPrikazovehoRiadka.Info($"Spúšťač {AppWin.CurrentLauncher}. Spracovanie argumentov.")

        Select Case AppWin.CurrentLauncher
            Case LauncherType.Objednavky

        End Select

        ' Either call returning True ends startup before any UI. lSpu is disposed only when both
        ' return False.
        If lSpu.PreverArgumenty() Then Exit Sub

        If lSpu.SpustParametre() Then Exit Sub

        lSpu.Dispose()
        lSpu = Nothing

        ' A missing write permission only warns, and startup continues.
        If Not Subory.AdresarMoznyZapis(AppData.Cesty.Adresar) Then
            LogPrikazovehoRiadka.Upozornenie("Aplikácia nemá právo zápisu do inštalačného priečinka.")
            Info.Zakaz({$"Nie je možný zápis do adresára: ""{AppData.Cesty.Adresar}""!", "Aplikácia nemusí pracovať správne."})
        End If

        ' SetCompatibleTextRenderingDefault must run before any window is created, which is why
        ' this comes before the splash, the first form.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Exe.frmSplashScreenEcoSun.Zobrazit(AppData)

        LogPrikazovehoRiadka.Info("Pokračuje sa štartom používateľského rozhrania.")

        ' The cleanup below runs once Start returns.
        AppWin.Start(GetType(EcoSun.Win.frmMDIEcoSunMain))

        If AppData IsNot Nothing Then
            AppData.Dispose()
        End If
        RemoveHandler AppDomain.CurrentDomain.UnhandledException, AddressOf GlobalError.MyExceptionHandler
        RemoveHandler Application.ThreadException, AddressOf GlobalError.MyThreadHandler
    End Sub

    ''' <summary>
    ''' The name match is exact and case-sensitive. Killing the process ends it immediately, so
    ''' Main's Finally never runs, which is why the log is closed here first.
    ''' </summary>
    Private Sub FileKiller_Created(sender As Object, e As System.IO.FileSystemEventArgs) Handles FileKiller.Created

        If e.Name.Equals("EcoSun.kill") Then
            LogPrikazovehoRiadka.Chyba("Proces bol ukončený na požiadavku EcoSun.kill.")
            LogPrikazovehoRiadka.Ukonci(False)

            Process.GetCurrentProcess().Kill()
        End If

    End Sub

End Module
