' Written from its callers (014 settings pages of the shop, the fiscal printers and terminals, TaxIS RAS, the
' global page): remote-session check, downloading and starting an installer, finding and ending a process by
' its exe, the password scrambling of the global page (RC4), the IPv4 addresses of this computer's adapters
' and a scan of the local network (address, MAC, host name) with a filter by MAC prefix.
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Partial Public Module Systemove

    ''' <summary> True in a remote desktop (terminal server) session. </summary>
    Public Function JeRdp() As Boolean
        Return SystemInformation.TerminalServerSession
    End Function

    ''' <summary> Downloads pUrl into pSubor and starts it (see Spust); False when the download fails. </summary>
    Public Function StiahniASpustiExe(ByVal pUrl As String, ByVal pSubor As String, ByVal pStyl As ProcessWindowStyle, ByVal pCakat As Boolean, ByVal pSkryto As Boolean) As Boolean
        Try
            ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
            Using klient As New WebClient()
                klient.DownloadFile(pUrl, pSubor)
            End Using
        Catch ex As Exception
            Return False
        End Try
        Spust(pSubor, pStyl, pCakat, pSkryto)
        Return True
    End Function

    ''' <summary>
    ''' The running process started from pExe: its full path, or (when no process has that path) its exe name.
    ''' Nothing when none runs.
    ''' </summary>
    Public Function GetProcessByExeNameOrExeFullPath(ByVal pExe As String) As Process
        Return ProcesyExe(pExe).FirstOrDefault()
    End Function

    ''' <summary> Ends the process(es) started from pExe (all of them, or the first); True when one was ended. </summary>
    Public Function ZhodProces(ByVal pExe As String, ByVal pVsetky As Boolean) As Boolean
        Dim ukonceny As Boolean = False
        For Each proces In ProcesyExe(pExe)
            Try
                proces.Kill()
                proces.WaitForExit(5000)
                ukonceny = True
            Catch ex As Exception
            End Try
            If ukonceny AndAlso Not pVsetky Then Exit For
        Next
        Return ukonceny
    End Function

    Private Function ProcesyExe(ByVal pExe As String) As List(Of Process)
        Dim vysledok As New List(Of Process)
        If String.IsNullOrEmpty(pExe) Then Return vysledok
        Dim meno As String = Path.GetFileNameWithoutExtension(pExe)
        Dim podlaMena = Process.GetProcessesByName(meno)
        For Each proces In podlaMena
            Try
                If String.Equals(proces.MainModule.FileName, pExe, StringComparison.OrdinalIgnoreCase) Then vysledok.Add(proces)
            Catch ex As Exception
            End Try
        Next
        If vysledok.Count = 0 Then vysledok.AddRange(podlaMena)
        Return vysledok
    End Function

    ''' <summary> RC4 of the text's characters with the key; running it again on the result gives the text back. </summary>
    Public Function rc4(ByVal pText As String, ByVal pKluc As String) As String
        If String.IsNullOrEmpty(pText) OrElse String.IsNullOrEmpty(pKluc) Then Return pText
        Dim s(255) As Integer
        For i = 0 To 255 : s(i) = i : Next
        Dim j As Integer = 0
        For i = 0 To 255
            j = (j + s(i) + AscW(pKluc(i Mod pKluc.Length))) Mod 256
            Dim t = s(i) : s(i) = s(j) : s(j) = t
        Next
        Dim vysledok As New Text.StringBuilder(pText.Length)
        Dim a As Integer = 0
        j = 0
        For Each znak As Char In pText
            a = (a + 1) Mod 256
            j = (j + s(a)) Mod 256
            Dim t = s(a) : s(a) = s(j) : s(j) = t
            vysledok.Append(ChrW(AscW(znak) Xor s((s(a) + s(j)) Mod 256)))
        Next
        Return vysledok.ToString()
    End Function

    ''' <summary> The IPv4 addresses of each working network adapter (loopback left out), by adapter name. </summary>
    Public Function VratVsetkyIPv4() As Dictionary(Of String, List(Of String))
        Dim vysledok As New Dictionary(Of String, List(Of String))
        For Each adapter In NetworkInterface.GetAllNetworkInterfaces()
            If adapter.OperationalStatus <> OperationalStatus.Up OrElse adapter.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
            Dim adresy = adapter.GetIPProperties().UnicastAddresses.
                Where(Function(u) u.Address.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(u.Address)).
                Select(Function(u) u.Address.ToString()).ToList()
            If adresy.Count > 0 Then vysledok(adapter.Name) = adresy
        Next
        Return vysledok
    End Function

    ''' <summary>
    ''' The devices that answer on this computer's local IPv4 networks (up to 1024 addresses each): every address is
    ''' pinged, then the MAC addresses are read from the ARP table and the host names from DNS where known.
    ''' </summary>
    Public Function DajIPv4VsetkychZariadeniNaLanAkaScanLAN() As List(Of (IP As String, MAC As String, Host As String))
        Dim ciele As New List(Of IPAddress)
        For Each adapter In NetworkInterface.GetAllNetworkInterfaces()
            If adapter.OperationalStatus <> OperationalStatus.Up OrElse adapter.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
            For Each u In adapter.GetIPProperties().UnicastAddresses
                If u.Address.AddressFamily <> AddressFamily.InterNetwork OrElse IPAddress.IsLoopback(u.Address) OrElse u.IPv4Mask Is Nothing Then Continue For
                Dim moja = CUInt(Cislo(u.Address)), maska = CUInt(Cislo(u.IPv4Mask))
                Dim siet = moja And maska, pocet = CLng(Not maska And &HFFFFFFFFUI)
                If pocet < 2 OrElse pocet > 1024 Then Continue For
                For k As Long = 1 To pocet - 1
                    Dim ip = CUInt(siet + k)
                    If ip <> moja Then ciele.Add(Adresa(ip))
                Next
            Next
        Next
        Dim odpovedali As New Concurrent.ConcurrentBag(Of String)
        Threading.Tasks.Parallel.ForEach(ciele, New Threading.Tasks.ParallelOptions With {.MaxDegreeOfParallelism = 64},
            Sub(ip)
                Try
                    Using p As New Ping()
                        If p.Send(ip, 300).Status = IPStatus.Success Then odpovedali.Add(ip.ToString())
                    End Using
                Catch ex As Exception
                End Try
            End Sub)
        Dim arp = TabulkaArp()
        Dim vysledok As New List(Of (IP As String, MAC As String, Host As String))
        For Each ip In odpovedali.Union(arp.Keys).Distinct().OrderBy(Function(x) Cislo(IPAddress.Parse(x)))
            Dim mac As String = Nothing
            arp.TryGetValue(ip, mac)
            Dim host As String = String.Empty
            Try
                host = Dns.GetHostEntry(ip).HostName
            Catch ex As Exception
            End Try
            vysledok.Add((ip, If(mac, String.Empty), host))
        Next
        Return vysledok
    End Function

    ''' <summary> The devices whose MAC address starts with pPrefix (":" and "-" alike, any case). </summary>
    Public Function FiltrujPodlaMacPrefixu(ByVal pZariadenia As List(Of (IP As String, MAC As String, Host As String)), ByVal pPrefix As String) As List(Of (IP As String, MAC As String, Host As String))
        Dim prefix As String = NormalizujMac(pPrefix)
        Return pZariadenia.Where(Function(z) Not String.IsNullOrEmpty(z.MAC) AndAlso NormalizujMac(z.MAC).StartsWith(prefix)).ToList()
    End Function

    Private Function NormalizujMac(ByVal pMac As String) As String
        Return If(pMac, String.Empty).Replace(":", "-").Trim().ToUpperInvariant()
    End Function

    ''' <summary> IP -> MAC from the system's ARP table (/proc/net/arp, else the output of "arp -a"). </summary>
    Private Function TabulkaArp() As Dictionary(Of String, String)
        Dim vysledok As New Dictionary(Of String, String)
        Dim riadky As IEnumerable(Of String)
        Try
            If File.Exists("/proc/net/arp") Then
                riadky = File.ReadAllLines("/proc/net/arp").Skip(1)
            Else
                Dim info As New ProcessStartInfo("arp", "-a") With {.UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True}
                Using p = Process.Start(info)
                    riadky = p.StandardOutput.ReadToEnd().Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    p.WaitForExit()
                End Using
            End If
        Catch ex As Exception
            Return vysledok
        End Try
        For Each riadok In riadky
            Dim casti = riadok.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim ip As IPAddress = Nothing
            If casti.Length < 2 OrElse Not IPAddress.TryParse(casti(0), ip) Then Continue For
            Dim mac = casti.FirstOrDefault(Function(c) c.Length = 17 AndAlso (c(2) = ":"c OrElse c(2) = "-"c))
            If mac Is Nothing OrElse NormalizujMac(mac) = "00-00-00-00-00-00" OrElse NormalizujMac(mac) = "FF-FF-FF-FF-FF-FF" Then Continue For
            vysledok(ip.ToString()) = NormalizujMac(mac)
        Next
        Return vysledok
    End Function

    Private Function Cislo(ByVal pAdresa As IPAddress) As Long
        Dim b = pAdresa.GetAddressBytes()
        Return (CLng(b(0)) << 24) Or (CLng(b(1)) << 16) Or (CLng(b(2)) << 8) Or b(3)
    End Function

    Private Function Adresa(ByVal pCislo As UInteger) As IPAddress
        Return New IPAddress({CByte(pCislo >> 24), CByte((pCislo >> 16) And 255UI), CByte((pCislo >> 8) And 255UI), CByte(pCislo And 255UI)})
    End Function

End Module
