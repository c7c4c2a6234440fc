<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start of a program on the framework, as the program's Sub Main joins it: the application data and
''' window objects, the main object's workspace dictionary, the data environments kept in a fresh folder
''' (Aplikacia.cfg's CestaDatoveProstredia), the maker's monitor service on this machine, then
''' AplikaciaWin.Start with the MDI window type.
''' </summary>
Partial Public NotInheritable Class ShellProstredie
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "fwwin-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()
    Public ReadOnly AppData As AplikaciaData
    Public ReadOnly AppWin As AplikaciaWin
    Private ReadOnly povodnyAdresar As String
    ''' <summary>The texts of the message boxes the start showed.</summary>
    Public ReadOnly Hlasky As New List(Of String)

    Public Sub New(Optional autoLogin As Boolean = True)
        Directory.CreateDirectory(Adresar)
        ' The list of environments is looked for in the working folder as well (a first start has none there).
        povodnyAdresar = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(Adresar)
        AppData = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        AppData.AplikaciaCfg.CestaDatoveProstredia = Adresar
        AppData.AplikaciaCfg.AutoLogin = autoLogin
        AppData.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        AppData.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        AppData.SpolocneAppData.NoTimers = True
        AppWin = New AplikaciaWin(AppData, New SpolocneAppWin())
        Dim hlavny As New AplikaciaMain()
        hlavny.AddToDict(AppData.StartRot, AppWin)
        hlavny.ROTDict = AppData.ROTDict
        AppWin.oAplikaciaMain = hlavny
        AppWin.ROTDict = hlavny.ROTDict
        AppData.oAplikaciaMainData = hlavny
    End Sub

    ''' <summary>Runs AplikaciaWin.Start; once the main window is up, pokial runs on it and the window closes.</summary>
    Public Sub Spusti(pokial As Action(Of bMDIMain))
        Dim hotovo As Boolean = False
        Dim chyba As Exception = Nothing
        Dim sledovac As New Timer With {.Interval = 200}
        AddHandler sledovac.Tick,
            Sub()
                Dim okno = AplikaciaWin.MainForm
                If hotovo OrElse okno Is Nothing OrElse Not okno.Visible OrElse Not okno.Loaded Then Return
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
            AppWin.Start(GetType(bMDIMain))
            ' The end's Application.Exit leaves a quit queued that would close the next modal dialog at once.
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
    End Sub
End Class

''' <summary>Helpers that answer the program's dialogs as a user would: the next modal form of a type, and message boxes.</summary>
Public Module ShellDialogy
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
End Module
