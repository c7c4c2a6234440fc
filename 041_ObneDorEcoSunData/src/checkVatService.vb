' Written from its callers (ImportXMLWeb.OverICDPH, 014's bFlyoutPanelICDPH): the client of the EU VIES
' service that checks a VAT number (IČ DPH), in the form wsdl.exe gives a SOAP service (checkVat,
' checkVatAsync, the checkVatCompleted event of DataEnums.vb's delegate) plus the calls the callers
' make: KontrolujVatNumber splits and checks the number before any call, ZavolajKontroluSync and
' ZavolajKontroluAsync ask the service, TextChyby says why a number was refused.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Text.RegularExpressions

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Web.Services.WebServiceBindingAttribute(Name:="checkVatBinding", [Namespace]:="urn:ec.europa.eu:taxud:vies:services:checkVat")>
Public Class checkVatService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    Private checkVatOperationCompleted As System.Threading.SendOrPostCallback

    Public Event checkVatCompleted As checkVatCompletedEventHandler

    ''' <summary>Country prefix of the last number KontrolujVatNumber accepted (e.g. "SK").</summary>
    Public Property CountryCode As String = String.Empty
    ''' <summary>The number without its country prefix.</summary>
    Public Property VatNumber As String = String.Empty
    ''' <summary>Why KontrolujVatNumber refused the number; empty when it was accepted.</summary>
    Public Property TextChyby As String = String.Empty

    Public Sub New()
        MyBase.New()
        Me.Url = "http://ec.europa.eu/taxation_customs/vies/services/checkVatService"
    End Sub

    ''' <summary>
    ''' Splits the number into its two-letter country prefix and the rest (spaces, dots and dashes
    ''' left out) and checks their form. A refused number leaves the reason in TextChyby.
    ''' </summary>
    Public Function KontrolujVatNumber(lICDPH As String) As Boolean
        TextChyby = String.Empty
        CountryCode = String.Empty
        VatNumber = String.Empty
        Dim cislo = Regex.Replace(If(lICDPH, String.Empty), "[\s\.\-]", String.Empty).ToUpperInvariant()
        If cislo.Length = 0 Then
            TextChyby = "IČ DPH nie je zadané"
            Return False
        End If
        If Not Regex.IsMatch(cislo, "^[A-Z]{2}") Then
            TextChyby = "IČ DPH musí začínať kódom krajiny (napr. SK)"
            Return False
        End If
        Dim zvysok = cislo.Substring(2)
        If Not Regex.IsMatch(zvysok, "^[0-9A-Z\+\*]{2,12}$") Then
            TextChyby = "IČ DPH má nesprávny tvar"
            Return False
        End If
        CountryCode = cislo.Substring(0, 2)
        VatNumber = zvysok
        Return True
    End Function

    ''' <summary>Asks the service for the number KontrolujVatNumber accepted and waits for the answer.</summary>
    Public Function ZavolajKontroluSync() As checkVatCompletedEventArgs
        Dim lCountryCode = CountryCode
        Dim lVatNumber = VatNumber
        Dim lValid As Boolean
        Dim lName As String = Nothing
        Dim lAddress As String = Nothing
        Dim lDatum = Me.checkVat(lCountryCode, lVatNumber, lValid, lName, lAddress)
        Return New checkVatCompletedEventArgs(New Object() {lDatum, lCountryCode, lVatNumber, lValid, lName, lAddress}, Nothing, False, Nothing)
    End Function

    ''' <summary>Asks the service for the number KontrolujVatNumber accepted; checkVatCompleted brings the answer.</summary>
    Public Sub ZavolajKontroluAsync()
        Me.checkVatAsync(CountryCode, VatNumber)
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="urn:ec.europa.eu:taxud:vies:services:checkVat:types", ResponseNamespace:="urn:ec.europa.eu:taxud:vies:services:checkVat:types", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function checkVat(ByRef countryCode As String, ByRef vatNumber As String, <System.Runtime.InteropServices.OutAttribute()> ByRef valid As Boolean, <System.Runtime.InteropServices.OutAttribute()> ByRef name As String, <System.Runtime.InteropServices.OutAttribute()> ByRef address As String) As <System.Xml.Serialization.XmlElementAttribute("requestDate", DataType:="date")> Date
        Dim results() As Object = Me.Invoke("checkVat", New Object() {countryCode, vatNumber})
        countryCode = CType(results(1), String)
        vatNumber = CType(results(2), String)
        valid = CType(results(3), Boolean)
        name = CType(results(4), String)
        address = CType(results(5), String)
        Return CType(results(0), Date)
    End Function

    Public Overloads Sub checkVatAsync(ByVal countryCode As String, ByVal vatNumber As String)
        Me.checkVatAsync(countryCode, vatNumber, Nothing)
    End Sub

    Public Overloads Sub checkVatAsync(ByVal countryCode As String, ByVal vatNumber As String, ByVal userState As Object)
        If (Me.checkVatOperationCompleted Is Nothing) Then
            Me.checkVatOperationCompleted = AddressOf Me.OncheckVatOperationCompleted
        End If
        Me.InvokeAsync("checkVat", New Object() {countryCode, vatNumber}, Me.checkVatOperationCompleted, userState)
    End Sub

    Private Sub OncheckVatOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
        RaiseEvent checkVatCompleted(Me, New checkVatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub

    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
