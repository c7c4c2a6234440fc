Imports System.ComponentModel
Imports DevExpress.Xpo

' s17g002pa: members of the FIFO result row that TlacakFifoWelbenex (002) reads; none stood here under another name.
Partial Public Class tPomFifoF

    ' The movement, its kind and the partner (client) of the FIFO result row, and its summed weight, which TlacakFifoF prints.
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "IDPohybu", "IDPohybu")>
    Public Property IDPohybu As String
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Druh", "Druh")>
    Public Property Druh As String
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "IDKlienta", "IDKlienta")>
    Public Property IDKlienta As String
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Klient", "Klient")>
    Public Property Klient As String
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "IčoDic", "IčoDic")>
    Public Property IčoDic As String
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "Hmotnost_Sum", "Hmotnost_Sum")>
    Public Property Hmotnost_Sum As Decimal
    <DXDisplayName(GetType(tPomFifoF), "EcoSunDataRes", "CPF", "CPF")>
    Public Property CPF As String

End Class
