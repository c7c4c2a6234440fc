<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as 039 Start.SpustiEcoSun joins it, in a fresh folder: 039's data bridges (MostikyDataMain) and
''' window bridges (MostikyWinMain: every module's, 002's MostikWinFenrevelDll among them), AplikaciaMainEcoSun,
''' SpustacieParametreEcoSun with the default module, the application data and window objects, then
''' AplikaciaWin.Start with frmMDIEcoSunMain. The maker's monitor service answers on this machine.
''' </summary>
Public NotInheritable Class EcoSunStart
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosunwin-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()
    Public ReadOnly AppData As AplikaciaDataEcosun
    Public ReadOnly AppWin As AplikaciaWinEcoSun
    Private ReadOnly povodnyAdresar As String
    ''' <summary>The texts of the message boxes the start showed.</summary>
    Public ReadOnly Hlasky As New List(Of String)

    ''' <summary>sluzby: the program's services as 039 modMain hands them (New EcoSunServices); without them the jobs that need them do not start.</summary>
    Public Sub New(Optional sluzby As IEcoSunServices = Nothing)
        Directory.CreateDirectory(Adresar)
        povodnyAdresar = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(Adresar)
        Global.ObneDor.EcoSun.Exe.MostikyDataMain.InitInstance()
        Dim hlavny As New AplikaciaMainEcoSun()
        Dim spustac As New SpustacieParametreEcoSun(Licencie.DefaultModul, hlavny, sluzby)
        Global.ObneDor.EcoSun.Exe.MostikyWinMain.InitInstance()
        AppData = New AplikaciaDataEcosun(Licencie.DefaultModul, New SpolocneAppDataEcoSun())
        AppData.AplikaciaCfg.CestaDatoveProstredia = Adresar
        AppData.AplikaciaCfg.AutoLogin = True
        AppData.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        AppData.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        AppData.SpolocneAppData.NoTimers = True
        ' The user's language, which the log-in form switches on (036 SpravaDatovehoProstredia.DPPrihlasenie); the
        ' automatic log-in does not, so it runs in the machine's culture, Slovak where the program is used.
        AplikaciaWin.ZapniCultureInfo(AppData.SpolocneAppBase.SkratkaJazyka)
        AppWin = New AplikaciaWinEcoSun(AppData, New SpolocneAppWinEcoSun, sluzby)
        hlavny.AddToDict(AppData.StartRot, AppWin)
        hlavny.ROTDict = AppData.ROTDict
        AppWin.oAplikaciaMain = hlavny
        AppWin.ROTDict = hlavny.ROTDict
        AppData.oAplikaciaMainData = hlavny
    End Sub

    ''' <summary>Runs AplikaciaWin.Start; once the main window is up, pokial runs on it and the window closes.</summary>
    Public Sub Spusti(pokial As Action(Of frmMDIEcoSunMain))
        Dim hotovo As Boolean = False
        Dim chyba As Exception = Nothing
        Dim sledovane As Boolean = False
        Dim ukazane As Boolean = False
        Dim sledovac As New Timer With {.Interval = 200}
        AddHandler sledovac.Tick,
            Sub()
                Dim okno = TryCast(AplikaciaWin.MainForm, frmMDIEcoSunMain)
                If okno Is Nothing Then Return
                ' The window is up once its own Shown handlers have run (the first set-up's dialogs among them).
                If Not sledovane Then
                    sledovane = True
                    If okno.Visible Then ukazane = True Else AddHandler okno.Shown, Sub() ukazane = True
                End If
                If hotovo OrElse Not ukazane OrElse Not okno.Visible OrElse Not okno.Loaded Then Return
                hotovo = True
                sledovac.Stop()
                Try
                    pokial(okno)
                Catch ex As Exception
                    chyba = ex
                End Try
                okno.VynutenyKoniecApp = True
                okno.Close()
            End Sub
        sledovac.Start()
        ' Message boxes on the way (demo mode, the closing question) are answered as a user would: OK, Yes.
        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                           Hlasky.Add(text)
                                                           Return If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                                                       End Function
        Try
            AppWin.Start(GetType(frmMDIEcoSunMain))
            Application.DoEvents()
        Finally
            DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            sledovac.Dispose()
        End Try
        If chyba IsNot Nothing Then Throw New Exception("Check on the main window failed", chyba)
        Assert.True(hotovo, "the main window was not shown")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(povodnyAdresar)
        Monitor.Dispose()
        Try
            AppData.Dispose()
        Catch
        End Try
        Try
            Directory.Delete(Adresar, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>Answers the program's dialogs as a user would: the next modal form of a type.</summary>
Public Module Dialogy
    ''' <summary>When a form of type T is shown, odpoved runs on it (fills it in and presses a button).</summary>
    Public Function KedSaOtvori(Of T As Form)(odpoved As Action(Of T)) As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        Dim hotovo As Boolean = False
        AddHandler sledovac.Tick,
            Sub()
                If hotovo Then Return
                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                hotovo = True
                sledovac.Stop()
                odpoved(f)
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    ''' <summary>The control of the form by its designer name.</summary>
    Public Function Prvok(Of T As Control)(f As Form, meno As String) As T
        Return DirectCast(f.Controls.Find(meno, True).First(), T)
    End Function
    ''' <summary>
    ''' While it runs, each list of broken rules the program shows (frmDialogList) is read into pravidla (kind: text)
    ''' and closed, as the user closes it.
    ''' </summary>
    Public Function ZachytPravidla(pravidla As List(Of String)) As Timer
        Dim sledovac As New Timer With {.Interval = 300}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of frmDialogList)().FirstOrDefault(Function(x) x.Visible)
                If f Is Nothing Then Return
                For Each r As Object In CType(f.GridControl.DataSource, IEnumerable)
                    pravidla.Add(r.Typ.ToString() & ": " & r.Text)
                    Console.WriteLine("Porušené pravidlo: " & pravidla.Last())
                Next
                f.Close()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function
End Module
