' Builds a plain-text diagnostic report about the program, its data connection, user, network,
' Windows and hardware, and watches available virtual memory. KontrolaPamate does nothing until
' the shared MemlimitPovoleny flag is set to True. Once enabled, it compares free virtual memory
' with a configured limit, asks the framework to release memory, and shows a warning only if the
' second check still fails. Vrat builds its report section by section. The nested NetworkInfo
' reads the machine's workgroup or domain membership once, through netapi32, and keeps it in a
' shared instance.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports System.Runtime.InteropServices

Public Class SystemoveInfo

    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (hProcess As IntPtr, dwMinimumWorkingSetSize As Integer, dwMaximumWorkingSetSize As Integer) As Integer

    ''' <summary>
    ''' Shared switch, False by default, so every KontrolaPamate call returns at once until some
    ''' caller sets it to True.
    ''' </summary>
    Public Shared MemlimitPovoleny As Boolean = False
    ''' <summary>
    ''' Warns the user when available virtual memory drops below the configured limit. A failed
    ''' first check triggers ReleaseMemory, and only a second failed check leads to the message.
    ''' </summary>
    Public Shared Sub KontrolaPamate(lAplikaciaData As Data.AplikaciaData)
        ' vypne szdpracovanie. Bezalo obcas ked som debugoval
        If MemlimitPovoleny = False Then Return

        Try
            ' The null-conditional chain ends the check quietly when the application data, its
            ' settings or the Global section is still missing.
            If lAplikaciaData?.NastaveniaFw?.Global Is Nothing Then Return ' napr. ked sa to spusti este pri startupe

            ' The configured limit is in megabytes and is scaled here by 1024 twice in Integer
            ' arithmetic, so for example 100 gives 104,857,600 bytes.
            Dim pamatovylimit As Integer

            ' Convert MB to bytes
            pamatovylimit = lAplikaciaData.NastaveniaFw.Global.LimitKontrolyPamate * 1024 * 1024

            If My.Computer.Info.AvailableVirtualMemory < pamatovylimit Then
                ObneDor.Fw.Base.Systemove.ReleaseMemory()

                ' Memory is measured again after the release, so the warning appears only if
                ' freeing memory did not bring availability back above the limit.
                If My.Computer.Info.AvailableVirtualMemory < pamatovylimit Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    ' Default may be Nothing when no splash screen manager exists, hence the
                    ' null-conditional Dispose.
                    DevExpress.XtraSplashScreen.SplashScreenManager.Default?.Dispose()

                    Dim mh = "Aplikácia má nedostatok voľnej pamäte. Reštartujte aplikáciu, aby ste predišli prípadnej strate údajov."
                    ' The hint about the 64-bit executable is appended only when the running
                    ' process is not 64-bit.
                    If Base.Systemove.JeAplikacia64bit() = False Then mh &= vbNewLine & "V prípade, že má Váš PC dostatok RAM tak namiesto Ecosun.exe použite Ecosun64.exe kde Windows nelimituje maximálnu povolenú RAM na jednu aplikáciu tak ako pri 32-bitových aplikáciach"

                    Info.Zakaz(mh)

                End If
            End If

        Catch ex As Exception
            ' Any exception from the check is caught and kept only in this local, so it never
            ' reaches the caller.
            Dim S2 = ex
        End Try

    End Sub

    ''' <summary>
    ''' Returns a multi-line report whose sections are each a header line followed by entries. Most
    ''' entries are resource format strings filled with a value and the line break. An empty
    ''' formatted line separates one section from the next.
    ''' </summary>
    Public Shared Function Vrat(lAplikaciaData As Data.AplikaciaData) As String
        Dim S As String = ""
        S &= String.Format("{0}{1}", My.Resources.DÁTUM_ČAS, vbNewLine)
        S &= String.Format(My.Resources._Aktuálny_dátum_čas_0_1, Now.ToLocalTime, vbNewLine)
        S &= String.Format("{0}{1}", "", vbNewLine)

        S &= String.Format("{0}{1}", My.Resources.PROGRAM, vbNewLine)
        S &= String.Format(My.Resources.Program_0_1, My.Application.Info.AssemblyName, vbNewLine)
        S &= String.Format(My.Resources.Cesta_0_1, My.Application.Info.DirectoryPath, vbNewLine)
        S &= String.Format(My.Resources.Verzia_EXE_0_1, Base.Subory.ProgramVerzia(Application.ExecutablePath), vbNewLine)
        S &= String.Format(My.Resources.Dátum_EXE_0_1, Base.Subory.ProgramVerziaDatum(Application.ExecutablePath), vbNewLine)

        ' ak dokazeme detegovat 32 a 64bit
        S &= If(System.Environment.Is64BitProcess, "64-bit", "32-bit") & vbNewLine

        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", "DÁTA:", vbNewLine)
        ' With no application data or no default data layer, the DATA section gets the single
        ' "does not exist" line in place of the connection string and state.
        Dim oDatalayer As Data.IDataLayerSun = If(lAplikaciaData IsNot Nothing, lAplikaciaData.DefaultDataLayerSun, Nothing)
        If oDatalayer IsNot Nothing Then
            S &= String.Format(My.Resources._ConnectionString_0_1, oDatalayer.ConnectionSun.ConnectionString, vbNewLine)
            S &= String.Format(My.Resources._State_0_1, oDatalayer.ConnectionSun.State.ToString, vbNewLine)
        Else
            S &= String.Format(My.Resources._Neexistuje_0, vbNewLine)
        End If

        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", My.Resources.POUŽÍVATEĽ_SIEŤ, vbNewLine)
        S &= String.Format(My.Resources._Používateľ_0_1, SystemInformation.UserName, vbNewLine)
        S &= String.Format(My.Resources._Názov_počítača_0_1, SystemInformation.ComputerName, vbNewLine)
        S &= String.Format(" Počítač ID: {0}{1}", Base.Systemove.VratPocitacID, vbNewLine)

        ' Exactly one line is added for each of the four join states. Only Workgroup and Domain
        ' print DomainName, which then holds the name returned by NetGetJoinInformation; the other
        ' two print fixed resource words.
        Select Case NetworkInfo.LocalComputer.Status
            Case NetworkInfo.JoinStatus.Workgroup
                S &= String.Format(My.Resources._Pracovná_skupina_0_1, NetworkInfo.LocalComputer.DomainName, vbNewLine)
            Case NetworkInfo.JoinStatus.Domain
                S &= String.Format(My.Resources._Doména_0_1, NetworkInfo.LocalComputer.DomainName, vbNewLine)

            Case NetworkInfo.JoinStatus.UnJoined
                S &= String.Format(My.Resources._Pracovná_skupina_doména_0_1, My.Resources.žiadna, vbNewLine)

            Case NetworkInfo.JoinStatus.Unknown
                S &= String.Format(My.Resources._Pracovná_skupina_doména_0_1, My.Resources.neznáma, vbNewLine)

        End Select


        S &= String.Format(My.Resources._Terminálové_pripojenie_0_1, IIf(SystemInformation.TerminalServerSession, My.Resources.Áno, My.Resources.Nie), vbNewLine)
        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", "WINDOWS:", vbNewLine)
        ' This resource template takes three arguments: OS name, version and the line break.
        S &= String.Format(My.Resources._Operačný_systém_0_verzia_1_2, My.Computer.Info.OSFullName.Trim, My.Computer.Info.OSVersion, vbNewLine)

        S &= String.Format("{0}{1}{2}", " Typ systému: ", If(Environment.Is64BitOperatingSystem, "64-bitový", "32-bitový"), vbNewLine)

        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", "HARDWARE:", vbNewLine)
        S &= String.Format(My.Resources._Počet_CPU_0_1, System.Environment.ProcessorCount, vbNewLine)
        S &= String.Format(My.Resources._Rozlíšenie_0_x_1_2, SystemInformation.PrimaryMonitorSize.Width.ToString, SystemInformation.PrimaryMonitorSize.Height.ToString, vbNewLine)
        S &= String.Format(My.Resources._Počet_monitorov_0_1, SystemInformation.MonitorCount.ToString, vbNewLine)
        S &= String.Format(My.Resources._Voľná_fyzická_pamäť_0_1, Base.Retazce.VratBajty(My.Computer.Info.AvailablePhysicalMemory), vbNewLine)
        S &= String.Format(My.Resources._Celková_fyzická_pamäť_0_1, Base.Retazce.VratBajty(My.Computer.Info.TotalPhysicalMemory), vbNewLine)
        S &= String.Format(My.Resources._Voľná_virtuálna_pamäť_0_1, Base.Retazce.VratBajty(My.Computer.Info.AvailableVirtualMemory), vbNewLine)
        S &= String.Format(My.Resources._Celková_virtuálna_pamäť_0_1, Base.Retazce.VratBajty(My.Computer.Info.TotalVirtualMemory), vbNewLine)
        ' The private memory size is a Long and is converted to UInt64 so it goes through the same
        ' VratBajty formatter as the My.Computer.Info values above.
        S &= String.Format(My.Resources._Pamäť_alokovaná_aplikáciou_0_, Base.Retazce.VratBajty(Convert.ToUInt64(Process.GetCurrentProcess().PrivateMemorySize64)), vbNewLine)

        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", My.Resources.NAHRATÉ_ASSEMBLY, vbNewLine)
        ' Each assembly loaded in the application domain adds one indented line with its full
        ' name.
        For Each a As Reflection.Assembly In My.Application.Info.LoadedAssemblies
            S &= String.Format(" {0}{1}", a.FullName, vbNewLine)
        Next

        S &= String.Format("{0}{1}", "", vbNewLine)
        S &= String.Format("{0}{1}", "STACK INFO:", vbNewLine)
        ' The stack trace is taken at this point, so it shows the call path that led into Vrat.
        S &= String.Format("{0}{1}", My.Application.Info.StackTrace, vbNewLine)

        Return S
    End Function


    ''' <summary>
    ''' Wraps NetGetJoinInformation: each instance queries once, in its constructor, and then only
    ''' exposes the stored status and name.
    ''' </summary>
    Private Class NetworkInfo
        ''' <summary>
        ''' Created when the class is first used. An exception from LoadInformation here surfaces as
        ''' a TypeInitializationException on that first access.
        ''' </summary>
        Private Shared _local As New NetworkInfo()


        Private _computerName As String
        Private _domainName As String
        Private _status As JoinStatus = JoinStatus.Unknown


        ''' <summary>
        ''' On success the API allocates buffer, which must be released with NetApiBufferFree, and
        ''' writes the join state into status.
        ''' </summary>
        <DllImport("netapi32.dll", CharSet:=CharSet.Unicode, SetLastError:=True)>
        Public Shared Function NetGetJoinInformation(
                ByVal computerName As String,
                ByRef buffer As IntPtr,
                ByRef status As JoinStatus) _
                As Integer
        End Function

        <DllImport("netapi32.dll", SetLastError:=True)>
        Public Shared Function NetApiBufferFree(
                ByVal buffer As IntPtr) _
                As Integer
        End Function

        ''' <summary>
        ''' An empty name is rejected just like Nothing, both with ArgumentNullException.
        ''' </summary>
        Public Sub New(ByVal computerName As String)
            If Nothing Is computerName OrElse computerName.Length = 0 Then
                Throw New ArgumentNullException("computerName")
            End If

            ' The name goes to the API exactly as given, without leading backslashes.
            _computerName = computerName ' odstranil som tie lomitka lebo nevracali ziadny stav.
            LoadInformation()

        End Sub

        ''' <summary>
        ''' Leaves _computerName as Nothing, which NetGetJoinInformation takes to mean the local
        ''' computer.
        ''' </summary>
        Private Sub New()
            ' Get information about the current (local) machine.
            LoadInformation()
        End Sub


        Public Shared ReadOnly Property LocalComputer() As NetworkInfo
            Get
                Return _local
            End Get
        End Property


        Public ReadOnly Property ComputerName() As String
            Get
                ' A Nothing name stands for the local machine and is shown as "(local)".
                Return If(_computerName Is Nothing, "(local)", _computerName)
            End Get
        End Property

        Public ReadOnly Property DomainName() As String
            Get
                Return _domainName
            End Get
        End Property

        Public ReadOnly Property Status() As JoinStatus
            Get
                Return _status
            End Get
        End Property


        ''' <summary>
        ''' Fills _status and _domainName from one API call. A non-zero result raises
        ''' Win32Exception, and the Finally frees any returned buffer whether or not the call
        ''' succeeded.
        ''' </summary>
        Private Sub LoadInformation()
            Dim buffer As IntPtr = IntPtr.Zero
            Dim booflo As JoinStatus

            Try
                Dim result As Integer = NetGetJoinInformation(_computerName, buffer, booflo)

                If 0 <> result Then
                    Throw New Win32Exception()
                End If

                _status = CType(booflo, JoinStatus)
                ' The string is copied into managed memory before the Finally block frees the
                ' native buffer.
                _domainName = Marshal.PtrToStringUni(buffer)
            Finally
                If Not IntPtr.Zero.Equals(buffer) Then
                    NetApiBufferFree(buffer)
                End If
            End Try

        End Sub

        ''' <summary>
        ''' The order gives the values 0 to 3, matching the numbering of the Win32 join status the
        ''' API writes.
        ''' </summary>
        Public Enum JoinStatus
            ' Enum members
            Unknown
            UnJoined
            Workgroup
            Domain
        End Enum 'JoinStatus

    End Class


End Class
