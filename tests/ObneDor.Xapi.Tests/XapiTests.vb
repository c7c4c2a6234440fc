''' <summary>
''' Xapi as XapiAlerter (EcoSun.Win) sets it up: a form for its events, user and password, Line and
''' Server, then Open; against the loopback CTI server stand-in. The test thread owns the form and
''' pumps its messages while it waits, so the events raised through Form.Invoke arrive.
''' </summary>
Public Class XapiTests
    Implements IDisposable

    Private ReadOnly _cti As New XapiCtiServer("crm", "heslo", New Dictionary(Of String, String) From {{"101", "Recepcia"}, {"102", "Sklad"}})
    ''' <summary>
    ''' Xapi raises its events on this form. Reading Handle in the constructor creates the window on
    ''' the test thread, so Form.Invoke has a target before Open runs.
    ''' </summary>
    Private ReadOnly _form As New Form()
    ''' <summary>
    ''' Each handler appends one formatted line, so tests can assert on order (index 0 is the Open
    ''' result) and on exact text.
    ''' </summary>
    Private ReadOnly _udalosti As New List(Of String)
    Private _xapi As ObneDor.Xapi.Xapi

    Public Sub New()
        _cti.Start()
        Dim h = _form.Handle
    End Sub

    ''' <summary>
    ''' Calls DoEvents on each round so that events marshalled onto the form run on this thread. It
    ''' checks about every 10 ms until ms elapses, then checks once more. With 500 ms and an
    ''' expected False it serves as a short negative check.
    ''' </summary>
    Private Function Cakaj(podmienka As Func(Of Boolean), Optional ms As Integer = 15000) As Boolean
        Dim sw = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            If podmienka() Then Return True
            Threading.Thread.Sleep(10)
        End While
        Return podmienka()
    End Function

    ''' <summary>
    ''' Handlers are attached before Open so the reply is not missed. The method returns only after
    ''' an Open event, either OK or ERR, has arrived.
    ''' </summary>
    Private Function Otvor(heslo As String) As IPbxClient
        _xapi = New ObneDor.Xapi.Xapi(_form, "")
        _xapi.XapiUser = "crm"
        _xapi.XapiUserPassword = heslo
        Dim pbx As IPbxClient = _xapi
        AddHandler pbx.OnOpen, Sub(ret) _udalosti.Add("Open " & ret)
        AddHandler pbx.OnDial, Sub(cislo, meno) _udalosti.Add($"Dial {cislo} {meno}")
        AddHandler pbx.OnRing, Sub(cislo, meno) _udalosti.Add($"Ring {cislo} {meno}")
        AddHandler pbx.OnSMSHistoryCount, Sub(pocet) _udalosti.Add($"SmsCount {pocet}")
        AddHandler pbx.OnSMSHistory, Sub(cislo, text, cas, smer, zaznam) _udalosti.Add($"Sms {zaznam} {cislo} {smer} {text} {cas:yyyy-MM-dd}")
        pbx.Line = 101
        pbx.Server = "127.0.0.1"
        pbx.Port = _cti.Port
        pbx.Open()
        Assert.True(Cakaj(Function() _udalosti.Any(Function(u) u.StartsWith("Open "))), "no answer to OPEN")
        Return pbx
    End Function

    <Fact>
    Public Sub Vytocenie_UstrednaVytociAOhlasi()
        Dim pbx = Otvor("heslo")
        Assert.Equal("Open OK", _udalosti(0))
        ' The extension's name is waited for because it is not yet there when Open is reported.
        Assert.True(Cakaj(Function() pbx.VratMenoKlapky("102") = "Sklad"))

        pbx.Dial("102")

        Assert.True(Cakaj(Function() _udalosti.Contains("Dial 102 Sklad")))
        Dim hovor = _cti.DialedCalls.Single()
        Assert.Equal(101, hovor.Line)
        Assert.Equal("102", hovor.Number)
    End Sub

    <Fact>
    Public Sub Sms_OdoslanaJeVHistorii()
        Dim pbx = Otvor("heslo")

        pbx.SMSSend("+421905123456", "Dobrý deň, faktúra č. 5 & 6 je uhradená")
        Assert.True(Cakaj(Function() _cti.SentSms.Count = 1))
        pbx.SMSHistoriaPocetSMS()
        Assert.True(Cakaj(Function() _udalosti.Contains("SmsCount 1")))
        pbx.SMSHistoria(1)

        Assert.True(Cakaj(Function() _udalosti.Any(Function(u) u.StartsWith("Sms 1 "))))
        ' The stored history gives the text back without diacritics ("Dobrý deň" becomes "Dobry
        ' den"), while "&" is kept.
        Assert.Equal($"Sms 1 +421905123456 OUT Dobry den, faktura c. 5 & 6 je uhradena {Date.Today:yyyy-MM-dd}", _udalosti.Last())
    End Sub

    <Fact>
    Public Sub PrichadzajuciHovor_ZazvoniNaKlapke()
        Dim pbx = Otvor("heslo")

        _cti.IncomingCall(101, "0911222333")

        ' The trailing space is there because the ring comes with an empty name.
        Assert.True(Cakaj(Function() _udalosti.Contains("Ring 0911222333 ")))
    End Sub

    <Fact>
    Public Sub ZleHeslo_PrihlasenieOdmietnute()
        Dim pbx = Otvor("zle")

        Assert.Equal("Open ERR", _udalosti(0))
        pbx.Dial("102")
        Assert.False(Cakaj(Function() _cti.DialedCalls.Count > 0, 500))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' _xapi is set only by Otvor, hence the null check.
        _xapi?.Dispose()
        _cti.Dispose()
        _form.Dispose()
    End Sub
End Class
