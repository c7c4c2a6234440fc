''' <summary>
''' YeastarClient as XapiAlerter (EcoSun.Win) sets it up: Line, Server and Port, then Open; against
''' the loopback hub stand-in.
''' </summary>
Public Class YeastarClientTests

    ''' <summary>
    ''' Polls without pumping messages: events come from other threads into a ConcurrentQueue. A
    ''' last check after the timeout lets a late state count.
    ''' </summary>
    Private Shared Function Cakaj(podmienka As Func(Of Boolean), Optional ms As Integer = 15000) As Boolean
        Dim sw = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms
            If podmienka() Then Return True
            Thread.Sleep(20)
        End While
        Return podmienka()
    End Function

    ''' <summary>
    ''' The client gets the hub's SignalR address, extension "101", user "ecosun" and the given
    ''' password, and Line, Server and Port are then set through IPbxClient. The "Open OK" wait also
    ''' passes with a wrong password, so it only marks the connection. ZleHeslo then finds the hub's
    ''' refusal count already at 1.
    ''' </summary>
    Private Shared Function Otvor(hub As YeastarHubServer, heslo As String, udalosti As Concurrent.ConcurrentQueue(Of String)) As YeastarClient
        Dim klient As New YeastarClient($"http://127.0.0.1:{hub.Port}/signalr", "101", "ecosun", heslo)
        AddHandler klient.OnOpen, Sub(ret) udalosti.Enqueue("Open " & ret)
        AddHandler klient.OnDial, Sub(cislo, meno) udalosti.Enqueue("Dial " & cislo)
        AddHandler klient.OnRing, Sub(cislo, meno) udalosti.Enqueue("Ring " & cislo)
        AddHandler klient.OnCall, Sub(cislo, meno, smer, id) udalosti.Enqueue($"Call {cislo} {smer}")
        AddHandler klient.OnCallEnd, Sub() udalosti.Enqueue("CallEnd")
        AddHandler klient.OnStateChange, Sub(stav) udalosti.Enqueue("State " & stav)
        Dim pbx As IPbxClient = klient
        pbx.Line = 101
        pbx.Server = "127.0.0.1"
        pbx.Port = hub.Port
        pbx.Open()
        Assert.True(Cakaj(Function() udalosti.Contains("Open OK")), "no connection")
        Return klient
    End Function

    <Fact>
    Public Sub Vytocenie_HubVytociCisloAPosleStavHovoru()
        Using hub As New YeastarHubServer("ecosun", "tajne")
            hub.Start()
            Dim udalosti As New Concurrent.ConcurrentQueue(Of String)
            Dim stavy As New Concurrent.ConcurrentQueue(Of ActiveCallInfoArgs)
            Dim klient = Otvor(hub, "tajne", udalosti)
            AddHandler klient.CallStateChanged, Sub(s, e) stavy.Enqueue(e)

            ' The spaces around the number are dropped: both the hub's record and the Dial event
            ' see "0905123456".
            CType(klient, IPbxClient).Dial(" 0905123456 ")

            ' Both the single CallStateChanged and the Dial event are awaited, because they arrive
            ' independently.
            Assert.True(Cakaj(Function() stavy.Count = 1 AndAlso udalosti.Contains("Dial 0905123456")))
            Dim hovor = hub.Dialed.Single()
            Assert.Equal("0905123456", hovor.Number)
            Assert.Equal("101", hovor.Extension)
            Dim stav = stavy.Single()
            Assert.Equal(hovor.CallId, stav.CallId)
            Assert.Equal("dialing", stav.State)
            Assert.Equal("outbound", stav.Direction)
            CType(klient, IPbxClient).Close()
        End Using
    End Sub

    <Fact>
    Public Sub ZleHeslo_HubOdmietneAKlientNevytaca()
        Using hub As New YeastarHubServer("ecosun", "tajne")
            hub.Start()
            Dim udalosti As New Concurrent.ConcurrentQueue(Of String)
            Dim klient = Otvor(hub, "zle", udalosti)

            CType(klient, IPbxClient).Dial("0905123456")

            Assert.Equal(1, hub.RefusedAuthentications)
            ' A negative check: 500 ms without any dialled call on the hub.
            Assert.False(Cakaj(Function() hub.Dialed.Count > 0, 500))
            CType(klient, IPbxClient).Close()
        End Using
    End Sub

    <Fact>
    Public Sub KoniecHovoru_PodlaToho_CiBolSpojeny()
        Using hub As New YeastarHubServer("ecosun", "tajne")
            hub.Start()
            Dim udalosti As New Concurrent.ConcurrentQueue(Of String)
            Dim klient = Otvor(hub, "tajne", udalosti)

            ' incoming, answered, released: a call that ended
            hub.SendCallState("101", "a", "0911222333", "Jano", "inbound", "ringing")
            hub.SendCallState("101", "a", "0911222333", "Jano", "inbound", "answered")
            hub.SendCallState("101", "a", "0911222333", "Jano", "inbound", "released")
            ' outgoing that nobody answered
            hub.SendCallState("101", "b", "0944555666", "", "outbound", "dialing")
            hub.SendCallState("101", "b", "0944555666", "", "outbound", "released")
            ' incoming that nobody answered
            hub.SendCallState("101", "c", "0977888999", "", "inbound", "ringing")
            hub.SendCallState("101", "c", "0977888999", "", "inbound", "bye")

            ' The test waits for the last expected event and then compares the whole sequence.
            ' Call a gives Ring, then Call as incoming, then CallEnd. Call b is released
            ' unanswered and gives only State UnansweredOutgoing, with no CallEnd. Call c ends
            ' with "bye" and gives State MissedIncoming. Open lines and lines ending in "Hub" are
            ' filtered out.
            Assert.True(Cakaj(Function() udalosti.Contains("State MissedIncoming")))
            Assert.Equal({"Ring 0911222333", $"Call 0911222333 {TypHovoru.Prichadzajuci}", "CallEnd",
                          "Dial 0944555666", "State UnansweredOutgoing",
                          "Ring 0977888999", "State MissedIncoming"},
                         udalosti.Where(Function(u) Not u.StartsWith("Open") AndAlso Not u.EndsWith("Hub")).ToArray())
            ' The client is closed before the Using block disposes the hub.
            CType(klient, IPbxClient).Close()
        End Using
    End Sub
End Class
