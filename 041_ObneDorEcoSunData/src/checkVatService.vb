Imports System.ComponentModel
Imports System.Net
Imports System.Xml

''' <summary>
''' Written from its callers (ImportXMLWeb.OverICDPH, 014 bFlyoutPanelICDPH): checks an EU VAT number (IČ DPH) with
''' the European Commission's VIES checkVat SOAP service. KontrolujVatNumber splits and checks the number
''' (TextChyby says why it is refused), ZavolajKontroluSync asks the service, ZavolajKontroluAsync asks it in the
''' background and raises checkVatCompleted on the caller's thread.
''' </summary>
Public Class checkVatService

    Public Property Url As String = "https://ec.europa.eu/taxation_customs/vies/services/checkVatService"
    Public Property TextChyby As String = String.Empty

    Private _krajina As String
    Private _cislo As String

    Public Event checkVatCompleted(sender As Object, e As checkVatCompletedEventArgs)

    ''' <summary>A VAT number is two letters of the country and 2 to 12 letters or digits; spaces, dots and dashes are left out.</summary>
    Public Function KontrolujVatNumber(pVatNumber As String) As Boolean
        Dim vat As String = If(pVatNumber, String.Empty).Replace(" ", "").Replace(".", "").Replace("-", "").Trim().ToUpperInvariant()
        If vat.Length < 4 OrElse Not Char.IsLetter(vat(0)) OrElse Not Char.IsLetter(vat(1)) Then
            TextChyby = "IČ DPH musí začínať kódom krajiny (napr. SK) a pokračovať číslom."
            Return False
        End If
        Dim cislo As String = vat.Substring(2)
        If cislo.Length > 12 OrElse Not cislo.All(Function(c) Char.IsLetterOrDigit(c)) Then
            TextChyby = "IČ DPH obsahuje nepovolené znaky alebo je príliš dlhé."
            Return False
        End If
        _krajina = vat.Substring(0, 2)
        _cislo = cislo
        TextChyby = String.Empty
        Return True
    End Function

    Public Function ZavolajKontroluSync() As checkVatCompletedEventArgs
        Return Zavolaj(Nothing)
    End Function

    Public Sub ZavolajKontroluAsync()
        Dim operacia As AsyncOperation = AsyncOperationManager.CreateOperation(Nothing)
        Threading.Tasks.Task.Run(Sub()
                                     Dim vysledok As checkVatCompletedEventArgs = Zavolaj(operacia.UserSuppliedState)
                                     operacia.PostOperationCompleted(Sub(stav) RaiseEvent checkVatCompleted(Me, DirectCast(stav, checkVatCompletedEventArgs)), vysledok)
                                 End Sub)
    End Sub

    Private Function Zavolaj(pUserState As Object) As checkVatCompletedEventArgs
        Try
            Dim obalka As String =
                "<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:urn=""urn:ec.europa.eu:taxud:vies:services:checkVat:types"">" &
                "<soapenv:Header/><soapenv:Body><urn:checkVat>" &
                "<urn:countryCode>" & Security.SecurityElement.Escape(_krajina) & "</urn:countryCode>" &
                "<urn:vatNumber>" & Security.SecurityElement.Escape(_cislo) & "</urn:vatNumber>" &
                "</urn:checkVat></soapenv:Body></soapenv:Envelope>"
            Dim odpoved As String
            Using klient As New WebClient()
                klient.Encoding = Text.Encoding.UTF8
                klient.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
                klient.Headers("SOAPAction") = """"""
                odpoved = klient.UploadString(Url, obalka)
            End Using
            Dim xml As New XmlDocument With {.XmlResolver = Nothing}
            xml.LoadXml(odpoved)
            Dim fault As XmlNode = xml.SelectSingleNode("//*[local-name()='Fault']/*[local-name()='faultstring']")
            If fault IsNot Nothing Then Throw New WebException(fault.InnerText)
            Dim hodnota = Function(meno As String) As String
                              Dim uzol As XmlNode = xml.SelectSingleNode("//*[local-name()='checkVatResponse']/*[local-name()='" & meno & "']")
                              Return If(uzol Is Nothing, String.Empty, uzol.InnerText.Trim())
                          End Function
            Dim datum As Date = Date.Today
            Dim datumText As String = hodnota("requestDate")
            If datumText.Length >= 10 Then Date.TryParse(datumText.Substring(0, 10), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, datum)
            Return New checkVatCompletedEventArgs(String.Equals(hodnota("valid"), "true", StringComparison.OrdinalIgnoreCase), hodnota("name"), hodnota("address"), datum, Nothing, pUserState)
        Catch ex As Exception
            TextChyby = ex.Message
            Return New checkVatCompletedEventArgs(False, String.Empty, String.Empty, Date.Today, ex, pUserState)
        End Try
    End Function
End Class
