' Written for this build: the client of the enterprise SOAP service (API v42.0) in the form of a
' web reference proxy, with the calls the first commit's files make: login, query and create.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The service address is the setting Test1_WebReference1_SforceService. login answers with the
''' server URL and session id that later calls use (Url and SessionHeaderValue).
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="SoapBinding", [Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class SforceService
    Inherits SoapHttpClientProtocol

    Private sessionHeaderValueField As SessionHeader

    Public Sub New()
        MyBase.New()
        Me.Url = Global.ValreRex.SF.My.MySettings.Default.Test1_WebReference1_SforceService
    End Sub

    Public Property SessionHeaderValue() As SessionHeader
        Get
            Return Me.sessionHeaderValueField
        End Get
        Set
            Me.sessionHeaderValueField = Value
        End Set
    End Property

    <SoapDocumentMethodAttribute("", RequestNamespace:="urn:enterprise.soap.sforce.com", ResponseNamespace:="urn:enterprise.soap.sforce.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
    Public Function login(ByVal username As String, ByVal password As String) As <XmlElementAttribute("result")> LoginResult
        Dim results() As Object = Me.Invoke("login", New Object() {username, password})
        Return CType(results(0), LoginResult)
    End Function

    <SoapHeaderAttribute("SessionHeaderValue"),  _
     SoapDocumentMethodAttribute("", RequestNamespace:="urn:enterprise.soap.sforce.com", ResponseNamespace:="urn:enterprise.soap.sforce.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
    Public Function query(ByVal queryString As String) As <XmlElementAttribute("result")> QueryResult
        Dim results() As Object = Me.Invoke("query", New Object() {queryString})
        Return CType(results(0), QueryResult)
    End Function

    <SoapHeaderAttribute("SessionHeaderValue"),  _
     SoapDocumentMethodAttribute("", RequestNamespace:="urn:enterprise.soap.sforce.com", ResponseNamespace:="urn:enterprise.soap.sforce.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
    Public Function create(<XmlElementAttribute("sObjects")> ByVal sObjects() As sObject) As <XmlElementAttribute("result")> SaveResult()
        Dim results() As Object = Me.Invoke("create", New Object() {sObjects})
        Return CType(results(0), SaveResult())
    End Function
End Class
