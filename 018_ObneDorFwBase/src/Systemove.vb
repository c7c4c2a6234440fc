Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Systémové pomôcky: režimy behu (návrhár, ladenie, vývojár, servis), identita počítača,
''' spúšťanie procesov a odkazov, pamäť.
''' </summary>
Public Module Systemove

    ''' <summary> Vývojársky režim (zapína ho spustenie s parametrom alebo ladenie). </summary>
    Public VyvojarskyMod As Boolean = False
    ''' <summary> Servisný režim (servisný technik). </summary>
    Public ServisnyMod As Boolean = False
    ''' <summary> Beh bez používateľa (plánovaná úloha, služba); nezobrazujú sa okná. </summary>
    Public IsBackgroundProcess As Boolean = False
    ''' <summary> Zapína zápis pamäťového logu. </summary>
    Public MemoryLog As Boolean = False
    ''' <summary> Názov súboru pamäťového logu. </summary>
    Public MemoryLogFile As String = "MemoryLog.txt"

    Private ReadOnly _otvorenePripojenia As New Dictionary(Of String, Integer)

    ''' <summary> True, keď kód beží v návrhárovi formulárov (Visual Studio). </summary>
    Public ReadOnly Property IsDesignMode As Boolean
        Get
            If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Return True
            Return JeProcesNavrhara()
        End Get
    End Property

    Private _jeNavrhar As Boolean?
    Private Function JeProcesNavrhara() As Boolean
        If Not _jeNavrhar.HasValue Then
            Dim nazov As String = Process.GetCurrentProcess.ProcessName.ToLowerInvariant
            _jeNavrhar = nazov = "devenv" OrElse nazov.StartsWith("designtoolsserver")
        End If
        Return _jeNavrhar.Value
    End Function

    ''' <summary> True, keď je pripojený ladiaci nástroj. </summary>
    Public ReadOnly Property IsDebugMode As Boolean
        Get
            Return Debugger.IsAttached
        End Get
    End Property

    ''' <summary> True, keď je program spustený z vývojového prostredia (pod ladením). </summary>
    Public ReadOnly Property RunFromVS As Boolean
        Get
            Return Debugger.IsAttached OrElse AppDomain.CurrentDomain.FriendlyName.EndsWith(".vshost.exe", StringComparison.OrdinalIgnoreCase)
        End Get
    End Property

    ''' <summary> Názov tohto počítača. </summary>
    Public Function VratPocitacNazov() As String
        Return Environment.MachineName
    End Function

    ''' <summary>
    ''' Identifikátor počítača, pod ktorým sa ukladajú jeho nastavenia. Vo vzdialenej relácii
    ''' (terminálový server) sa pridá názov klientskeho počítača, takže každý klient má svoje.
    ''' </summary>
    Public Function VratPocitacID() As String
        Dim klient As String = Environment.GetEnvironmentVariable("CLIENTNAME")
        If SystemInformation.TerminalServerSession AndAlso Not String.IsNullOrEmpty(klient) Then
            Return $"{Environment.MachineName}\{klient}"
        End If
        Return Environment.MachineName
    End Function

    ''' <summary> True pre 64-bitový proces. </summary>
    Public Function JeAplikacia64bit() As Boolean
        Return Environment.Is64BitProcess
    End Function

    ''' <summary> Otvorí odkaz (web, mail) v predvolenom programe. </summary>
    Public Sub OtvorLink(ByVal pLink As String)
        Process.Start(New ProcessStartInfo(pLink) With {.UseShellExecute = True})
    End Sub

    ''' <summary> Otvorí súbor v programe, ktorý má systém pre jeho typ (napr. náhľad e-faktúry). Written from its callers. </summary>
    Public Sub OtvorSubor(ByVal pSubor As String)
        Process.Start(New ProcessStartInfo(pSubor) With {.UseShellExecute = True})
    End Sub

    ''' <summary> Otvorí priečinok v správcovi súborov. </summary>
    Public Sub OtvorPriecinok(ByVal pPriecinok As String, Optional ByVal pStyl As ProcessWindowStyle = ProcessWindowStyle.Normal)
        Process.Start(New ProcessStartInfo(pPriecinok) With {.UseShellExecute = True, .WindowStyle = pStyl})
    End Sub

    ''' <summary>
    ''' Spustí program. pCakat čaká na jeho koniec, pSkryto ho spustí bez okna; argumenty sa
    ''' spoja medzerou. Vráti kód ukončenia (pri čakaní), inak 0.
    ''' </summary>
    Public Function Spust(ByVal pSubor As String, ByVal pStyl As ProcessWindowStyle, ByVal pCakat As Boolean, ByVal pSkryto As Boolean, ByVal ParamArray pArgumenty As String()) As Integer
        Dim info As New ProcessStartInfo(pSubor) With {
            .WindowStyle = If(pSkryto, ProcessWindowStyle.Hidden, pStyl),
            .CreateNoWindow = pSkryto,
            .UseShellExecute = Not pSkryto}
        If pArgumenty IsNot Nothing AndAlso pArgumenty.Length > 0 Then info.Arguments = String.Join(" ", pArgumenty)
        Dim proces As Process = Process.Start(info)
        If proces Is Nothing Then Return 0
        If pCakat Then
            proces.WaitForExit()
            Return proces.ExitCode
        End If
        Return 0
    End Function

    ''' <summary> Vytvorí kľúč HKCU\Software\ObneDor, ak ešte neexistuje. </summary>
    Public Sub InitRegistryObneDor()
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ObneDor").Dispose()
    End Sub

    ''' <summary> Kľúč HKCU\Software\ObneDor otvorený na zápis (chýbajúci sa vytvorí). </summary>
    Public Function RegKeyObneDor() As Microsoft.Win32.RegistryKey
        Return Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ObneDor")
    End Function

    ''' <summary> Úplná cesta k súboru; mapované sieťové jednotky tu nie sú, cesta ostáva miestna. </summary>
    Public Function VratCestuUNC(ByVal pCesta As String) As String
        Return Path.GetFullPath(pCesta)
    End Function

    ''' <summary> Uvoľní nepoužívanú pamäť (zber odpadu). </summary>
    Public Sub ReleaseMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Eviduje otvorenie (pOtvorene) a zatvorenie dátovej vrstvy; pri zapnutom MemoryLog
    ''' zapíše do stopy počet otvorených pripojení daného druhu.
    ''' </summary>
    Public Sub LogujDbPripojenie(ByVal pDruh As String, ByVal pHash As Integer, ByVal pOtvorene As Boolean)
        Dim pocet As Integer
        SyncLock _otvorenePripojenia
            _otvorenePripojenia.TryGetValue(pDruh, pocet)
            pocet += If(pOtvorene, 1, -1)
            _otvorenePripojenia(pDruh) = pocet
        End SyncLock
        If MemoryLog Then Trace.WriteLine($"{Now:HH:mm:ss} {pDruh} #{pHash} {If(pOtvorene, "otvorené", "zatvorené")}, otvorených: {pocet}")
    End Sub

    ''' <summary> Hlavná verzia nainštalovaného Excelu (12 = 2007, 14 = 2010, ...), 0 keď nie je. </summary>
    Public ReadOnly Property ExcelVerzia As Integer
        Get
            Try
                Using kluc = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Excel.Application\CurVer")
                    Dim hodnota As String = TryCast(kluc?.GetValue(""), String)
                    If String.IsNullOrEmpty(hodnota) Then Return 0
                    Dim verzia As Integer
                    Integer.TryParse(hodnota.Substring(hodnota.LastIndexOf("."c) + 1), verzia)
                    Return verzia
                End Using
            Catch
                Return 0
            End Try
        End Get
    End Property

    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Function GetVolumeInformation(ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As Text.StringBuilder, ByVal nVolumeNameSize As Integer,
                                          ByRef lpVolumeSerialNumber As UInteger, ByRef lpMaximumComponentLength As UInteger, ByRef lpFileSystemFlags As UInteger,
                                          ByVal lpFileSystemNameBuffer As Text.StringBuilder, ByVal nFileSystemNameSize As Integer) As Boolean
    End Function

    ''' <summary> Sériové číslo zväzku, na ktorom leží priečinok (hexadecimálne). </summary>
    Public Function GetVolumeSerial(ByVal pPriecinok As String) As String
        Dim koren As String = Path.GetPathRoot(Path.GetFullPath(pPriecinok))
        Dim serial As UInteger, maxDlzka As UInteger, priznaky As UInteger
        If GetVolumeInformation(koren, Nothing, 0, serial, maxDlzka, priznaky, Nothing, 0) Then Return serial.ToString("X8")
        Return String.Empty
    End Function

    <DllImport("user32.dll")>
    Private Function GetGuiResources(ByVal hProcess As IntPtr, ByVal uiFlags As Integer) As Integer
    End Function

    ''' <summary> Počet GDI objektov tohto procesu. </summary>
    Public Function GetGdiHandleCount() As Integer
        Try
            Return GetGuiResources(Process.GetCurrentProcess.Handle, 0)
        Catch ex As EntryPointNotFoundException
            ' No user32 (Mono on Linux): the process's handle count instead.
            Return Process.GetCurrentProcess.HandleCount
        End Try
    End Function

    ''' <summary> True, keď priečinok existuje, ale nedá sa z neho čítať. </summary>
    Public Function PriecinokExistujeAleNemamPristup(ByVal pPriecinok As String) As Boolean
        If Not Directory.Exists(pPriecinok) Then Return False
        Try
            Directory.GetFileSystemEntries(pPriecinok)
            Return False
        Catch ex As UnauthorizedAccessException
            Return True
        End Try
    End Function

    ''' <summary> True pre tmavú farbu (vnímaný jas pod polovicou), na ktorej treba svetlé písmo. </summary>
    Public Function TmavaFarba(ByVal pFarba As Color) As Boolean
        Return (pFarba.R * 299 + pFarba.G * 587 + pFarba.B * 114) / 1000 < 128
    End Function

    ''' <summary>True when the folder exists; otherwise chyba says why.</summary>
    Public Function TestDirectory(ByVal cesta As String, ByRef chyba As String) As Boolean
        chyba = ""
        If String.IsNullOrEmpty(cesta) OrElse Not Directory.Exists(cesta) Then
            chyba = String.Format("Adresár {0} neexistuje alebo nie je dostupný.", cesta)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Pings the server; vysledok holds the reply status or the error.</summary>
    Public Function TestPing(ByVal server As String, ByRef vysledok As String, Optional ByVal timeoutMs As Integer = 1000) As Boolean
        Try
            Using ping As New Net.NetworkInformation.Ping()
                Dim odpoved = ping.Send(server, timeoutMs)
                vysledok = odpoved.Status.ToString()
                Return odpoved.Status = Net.NetworkInformation.IPStatus.Success
            End Using
        Catch ex As Exception
            vysledok = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Brings the already running program's window (found by its title) to the front.</summary>
    Public Sub PrepniAplikaciu(ByVal nazovOkna As String)
        Try
            Microsoft.VisualBasic.Interaction.AppActivate(nazovOkna)
        Catch ex As ArgumentException
            ' No window has that title.
        End Try
    End Sub

    ''' <summary>This computer's first IPv4 address other than loopback; empty when it has none.</summary>
    Public Function DajMojuIPv4() As String
        Dim adresa = Net.Dns.GetHostAddresses(Net.Dns.GetHostName()).FirstOrDefault(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(a))
        Return If(adresa?.ToString(), "")
    End Function
End Module
