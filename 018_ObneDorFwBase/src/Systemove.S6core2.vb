' Written from its caller (014 AplikaciaWinEcoSun: the computer record keeps the first IPv4 and IPv6 address of
' this computer; it passes "" for this computer).
Partial Public Module Systemove

    ''' <summary> The IPv4 addresses (loopback left out) of the named computer; "" means this computer. </summary>
    Public Function VratIPv4(ByVal pPocitac As String) As List(Of String)
        Return VratIP(pPocitac, Net.Sockets.AddressFamily.InterNetwork)
    End Function

    ''' <summary> The IPv6 addresses (loopback left out) of the named computer; "" means this computer. </summary>
    Public Function VratIPv6(ByVal pPocitac As String) As List(Of String)
        Return VratIP(pPocitac, Net.Sockets.AddressFamily.InterNetworkV6)
    End Function

    Private Function VratIP(ByVal pPocitac As String, ByVal pRodina As Net.Sockets.AddressFamily) As List(Of String)
        Dim pocitac As String = If(String.IsNullOrEmpty(pPocitac), Net.Dns.GetHostName(), pPocitac)
        Try
            Return Net.Dns.GetHostAddresses(pocitac).
                Where(Function(a) a.AddressFamily = pRodina AndAlso Not Net.IPAddress.IsLoopback(a)).
                Select(Function(a) a.ToString()).ToList()
        Catch ex As Net.Sockets.SocketException
            Return New List(Of String)
        End Try
    End Function
End Module
