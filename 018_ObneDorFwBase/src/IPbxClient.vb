''' <summary>
''' Inherits IDisposable, so whoever creates a client owns it and must dispose it.
''' </summary>
Public Interface IPbxClient : Inherits IDisposable

    Property Server() As String
    Property Port() As Integer
    Property Line() As Integer

    ''' <summary>
    ''' otvorí sériový port
    ''' </summary>
    Sub Open()

    ''' <summary>
    ''' zatvorí sériový port
    ''' </summary>
    Sub Close()


    ''' <summary>
    ''' Odchádzajúci hovor
    ''' </summary>
    Sub Dial(ByVal Number As String)

    ''' <summary>
    ''' Zozbraie históriu hovorov
    ''' </summary>
    ''' <param name="Filter">"", all, in, out, nz</param>
    Sub History(ByVal Filter As String)

    ''' <summary>
    ''' Pošle SMSku
    ''' </summary>
    ''' <param name="Cislo">na aké číslo</param>
    ''' <param name="Text">posielaný text</param>
    Sub SMSSend(ByVal Cislo As String, ByVal Text As String, Optional Port As String = "")

    ''' <summary>
    ''' Declared as Sub, so the count reaches callers only through the OnSMSHistoryCount event.
    ''' Subscribe before calling.
    ''' </summary>
    Sub SMSHistoriaPocetSMS()
    ''' <summary>
    ''' Returns nothing directly. A caller that wants the message has to subscribe to OnSMSHistory
    ''' first.
    ''' </summary>
    Sub SMSHistoria(ByVal Zaznam As Integer)

    ''' <summary>
    ''' Apart from the properties, this is the only member that returns a value directly. Everything
    ''' else reports back through events.
    ''' </summary>
    Function VratMenoKlapky(ByVal Cislo As String) As String


#Region "    Events"

    ''' <summary>
    ''' Otvorí serial port
    ''' </summary>
    ''' <param name="Ret">istupenie</param>
    Event OnOpen(ByVal Ret As String)

    ''' <summary>
    ''' Zatvorí serial port
    ''' </summary>
    Event OnClose()

    ''' <summary>
    ''' Príchádzajúci hovor
    ''' </summary>
    ''' <param name="Number">volajúci</param>
    Event OnRing(ByVal Number As String, PBXName As String)

    ''' <summary>
    ''' Prichádzajúci hovor bol skoncený
    ''' </summary>
    Event OnRingEnd()

    ''' <summary>
    ''' Spojené hovory
    ''' </summary>
    ''' <param name="Number">číslo</param>
    Event OnCall(ByVal Number As String, ByVal PBXName As String, ByVal Smer As TypHovoru, ByVal Id As String)

    ''' <summary>
    ''' Koniec spojenia
    ''' </summary>
    Event OnCallEnd()


    ''' <summary>
    ''' Odchádzajúci hovor
    ''' </summary>
    ''' <param name="Number">čo voláme</param>
    Event OnDial(ByVal Number As String, PBXName As String)

    ''' <summary>
    ''' Odchádzajúci hovor bol skončený
    ''' </summary>
    Event OnDialEnd()


    ''' <summary>
    ''' Zmena stavu telefónnej klapky
    ''' </summary>
    Event OnStateChange(ByVal State As String)

    ''' <summary>
    ''' História hovorov prešla sériovým portom
    ''' </summary>
    Event OnHistory()

    ''' <summary>
    ''' Toľko SMS je v pamäti telefónu
    ''' </summary>
    ''' <param name="Count">"pocetSMS"]</param>
    Event OnSMSHistoryCount(ByVal Count As Integer)

    ''' <summary>
    ''' Facujeme SMSku, zmyslom je zápísť ju do databáze.
    ''' </summary>
    Event OnSMSHistory(Number As String, Text As String, DateTime As Date, Way As String, RecNo As Integer)

#End Region

End Interface
