' s17g002y: written from its caller (002 uPanelGridShopFiscal.TlacIntervalovaUzavierka: the SPT Edge cash register
' fetches the interval closing through the FiskalPRO portal, so the print is refused with "Pripojenie na internet nebolo
' nájdené" when this is False).
Imports System.Net.NetworkInformation

Partial Public Module Systemove
    ''' <summary>
    ''' True when a network adapter (not loopback or tunnel) is up and has a default gateway, i.e. a way out of the local
    ''' network; no host is contacted.
    ''' </summary>
    Public Function JePocitacPripojenyNaInternet() As Boolean
        Try
            If Not NetworkInterface.GetIsNetworkAvailable() Then Return False
            Return NetworkInterface.GetAllNetworkInterfaces().Any(
                Function(a) a.OperationalStatus = OperationalStatus.Up AndAlso
                            a.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso
                            a.NetworkInterfaceType <> NetworkInterfaceType.Tunnel AndAlso
                            a.GetIPProperties().GatewayAddresses.Any(Function(g) g.Address IsNot Nothing AndAlso
                                                                                 Not g.Address.Equals(System.Net.IPAddress.Any) AndAlso
                                                                                 Not g.Address.Equals(System.Net.IPAddress.IPv6Any)))
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
