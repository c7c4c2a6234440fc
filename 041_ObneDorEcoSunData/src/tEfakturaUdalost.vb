' Records one call made for an e-invoice. Each record holds the called URL, when the call ran, how
' long it took, whether it succeeded, the returned status code and its explanation, error texts,
' the raw request and response, and an XML attachment. Unlike the view classes, it has no
' NonPersistent attribute, so XPO maps it to a table. Each event can link to one sent invoice and
' one received invoice through two named associations. The other end of each association must
' declare a collection with the same association name. Every setter uses SetPropertyValue, so the
' unit of work tracks changes until commit.
Imports System.ComponentModel
Imports DevExpress.Xpo

Public Class tEfakturaUdalost
    Inherits XpoEcoSunRocna
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(2048) widens the column beyond XPO's default string length of 100, so long URLs with
    ''' query strings fit.
    ''' </summary>
    Private _fullUrl As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "FullURL", "Volaná URL")>
    <Size(2048)>
    Public Property FullURL() As String
        Get
            Return _fullUrl
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FullURL", _fullUrl, value)
        End Set
    End Property

    Private _datumVolania As Date
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "DatumVolania", "Dátum a čas volania")>
    Public Property DatumVolania() As Date
        Get
            Return _datumVolania
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVolania", _datumVolania, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Long, and nothing in this class converts or scales it.
    ''' </summary>
    Private _duration As Long
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "Duration", "Trvanie")>
    Public Property Duration() As Long
        Get
            Return _duration
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("Duration", _duration, value)
        End Set
    End Property

    Private _success As Boolean
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "Success", "Úspešné volanie")>
    Public Property Success() As Boolean
        Get
            Return _success
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Success", _success, value)
        End Set
    End Property

    ''' <summary>
    ''' The code is held as a string rather than a number.
    ''' </summary>
    Private _statuCode As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "StatusCode", "Vrátený status code")>
    Public Property StatusCode() As String
        Get
            Return _statuCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue("StatusCode", _statuCode, value)
        End Set
    End Property

    Private _vysvetlenieStatusKodu As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "VysvetlenieStatusKodu", "Vysvetlenie status kódu")>
    <Size(200)>
    Public Property VysvetlenieStatusKodu() As String
        Get
            Return _vysvetlenieStatusKodu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VysvetlenieStatusKodu", _vysvetlenieStatusKodu, value)
        End Set
    End Property

    ''' <summary>
    ''' Capped at 2000 characters by Size. FullError and Exception have unlimited size, so longer
    ''' details fit there.
    ''' </summary>
    Private _errorMessage As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "ErrorMessage", "Chybová správa")>
    <Size(2000)>
    Public Property ErrorMessage() As String

        Get
            Return _errorMessage
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ErrorMessage", _errorMessage, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps to a large text column, so full error text is not cut off at a fixed
    ''' length.
    ''' </summary>
    Private _fullError As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "FullError", "Plná chyba")>
    <Size(SizeAttribute.Unlimited)>
    Public Property FullError() As String
        Get
            Return _fullError
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FullError", _fullError, value)
        End Set
    End Property

    Private _exception As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "Exception", "Exception")>
    <Size(SizeAttribute.Unlimited)>
    Public Property Exception() As String
        Get
            Return _exception
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Exception", _exception, value)
        End Set
    End Property

    ''' <summary>
    ''' Request and response bodies use unlimited size, so the whole payload is stored without a
    ''' length cap.
    ''' </summary>
    Private _requestValue As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "FullError", "Request value")>
    <Size(SizeAttribute.Unlimited)>
    Public Property RequestValue() As String
        Get
            Return _requestValue
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RequestValue", _requestValue, value)
        End Set
    End Property

    Private _responseValue As String
    <DXDisplayName(GetType(tEfakturaUdalost), "EcoSunDataRes", "FullError", "Response value")>
    <Size(SizeAttribute.Unlimited)>
    Public Property ResponseValue() As String
        Get
            Return _responseValue
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ResponseValue", _responseValue, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tPrilohaRocna record, so saving the event stores only the link to that
    ''' attachment.
    ''' </summary>
    Private _prilohaXML As tPrilohaRocna
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PrilohaXML", "Priloha XML")>
    Public Property PrilohaXML() As tPrilohaRocna
        Get
            Return _prilohaXML
        End Get
        Set(ByVal value As tPrilohaRocna)
            SetPropertyValue("PrilohaXML", _prilohaXML, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference side of the eFaOdoslane-Udalosti association. Setting it adds this event to that
    ''' sent invoice's collection, which XPO keeps in sync.
    ''' </summary>
    Private _EfakturaOdoslanaUdalost As tEfakturaOdoslana
    <DXDisplayName(GetType(tEfakturaOdoslana), "EcoSunDataRes", "EfakturaUdalostOdoslana", "Efaktura odoslana")>
    <Association("eFaOdoslane-Udalosti")>
    Public Property EfakturaUdalostOdoslana() As tEfakturaOdoslana
        Get
            Return _EfakturaOdoslanaUdalost
        End Get
        Set(ByVal value As tEfakturaOdoslana)
            SetPropertyValue("EfakturaUdalostOdoslana", _EfakturaOdoslanaUdalost, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same pattern for received invoices through eFaPrijate-Udalosti. An event may have
    ''' this link, the sent link, both or neither, since nothing here enforces a choice.
    ''' </summary>
    Private _EfakturaPrijataUdalost As tEfakturaPrijata
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "EfakturaUdalostPrijata", "Efaktura prijata")>
    <Association("eFaPrijate-Udalosti")>
    Public Property EfakturaUdalostPrijata() As tEfakturaPrijata
        Get
            Return _EfakturaPrijataUdalost
        End Get
        Set(ByVal value As tEfakturaPrijata)
            SetPropertyValue("EfakturaUdalostPrijata", _EfakturaPrijataUdalost, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns empty log text for events.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
