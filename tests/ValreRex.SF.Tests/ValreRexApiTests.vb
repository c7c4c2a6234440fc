' Tests drive ValreRexApi against a loopback SOAP server that keeps every created record in
' Records. The constructor rewrites the service URL setting so all calls reach that server. Each
' test first creates the sales rep through the Form2 helpers, then connects with ValreRexApi and
' checks the stored fields, a refused login or a refused create.
Imports System.Configuration
Imports System.Web.Services.Protocols
Imports SalesforceSoap

' ValreRexApi as 041's ValretorSF drives it, against the SOAP stand-in on loopback. The setting
' Test1_WebReference1_SforceService is pointed at the stand-in's port.
Public Class ValreRexApiTests
    Implements IDisposable

    Private Const Meno = "crm.user@test.example"
    Private Const Heslo = "heslo+token"
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own server and
    ''' records.
    ''' </summary>
    Private ReadOnly Server As New SoapServer(Meno, Heslo)

    Public Sub New()
        ' The settings object is reached by reflection through SforceService's assembly. Writing
        ' through its indexer changes the URL for this process only.
        Dim lSettings = CType(GetType(SforceService).Assembly.GetType("ValreRex.SF.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        lSettings("Test1_WebReference1_SforceService") = Server.Url & "/0DF570000000v6z"
    End Sub

    ' Connect looks up the sales rep 'VALRETOR, s.r.o.' that every opportunity is linked to.
    Private Function ObchodnyZastupca() As String
        Dim lService As New SforceService
        Form2.ConnectToSF(Meno, Heslo, lService)
        ' The Id returned here is what the opportunity's Sales_Rep__c must hold.
        Return Form2.saveSfObjekt(New Sales_Rep__c With {.Name = "VALRETOR, s.r.o."}, lService)
    End Function

    Private Function Api(pHeslo As String) As ValreRexApi
        Return New ValreRexApi With {.Username = Meno, .Password = pHeslo}
    End Function

    <Fact>
    Public Sub Connect_VytvoriUcetAPripad_VratiIdZoSluzby()
        Dim lZastupca = ObchodnyZastupca()
        Dim lApi = Api(Heslo)
        lApi.Connect()
        lApi.AccName = "Firma s.r.o."
        lApi.AccCity = "Žilina"
        Dim lUcetId = lApi.CreateNewAccount()
        lApi.OppName = "Linka"
        lApi.OppCloseDate = #12/31/2026#
        lApi.SetOppStage(eStageName.Closed_Won)
        Dim lPripadId = lApi.CreateNewOpportunity(lUcetId)

        Dim lUcet = Server.Records.Single(Function(r) r.Id = lUcetId)
        Dim lPripad = Server.Records.Single(Function(r) r.Id = lPripadId)
        ' "SK" is not set by the test: ValreRexApi fills the country itself.
        Assert.Equal({"Account", "Firma s.r.o.", "Žilina", "SK"}, {lUcet.Type, lUcet.Fields("Name"), lUcet.Fields("City__c"), lUcet.Fields("Country__c")})
        Assert.Equal({"Opportunity", lUcetId, lZastupca, "Closed Won", "2026-12-31"},
                     {lPripad.Type, lPripad.Fields("AccountId"), lPripad.Fields("Sales_Rep__c"), lPripad.Fields("StageName"), lPripad.Fields("CloseDate")})
    End Sub

    <Fact>
    Public Sub Connect_ZleHeslo_HlasiNeuspesnePrihlasenie()
        Dim lChyba = Assert.Throws(Of SoapException)(Sub() Api("zle").Connect())
        Assert.Contains("INVALID_LOGIN", lChyba.Message)
    End Sub

    ' ValretorSF reads the errors of a refused create from SaveResult.
    <Fact>
    Public Sub CreateNewAccount_Odmietnuty_VratiNothingAChybyVSaveResult()
        ObchodnyZastupca()
        Dim lApi = Api(Heslo)
        lApi.Connect()
        ' AccName is left unset, so the server refuses the account. CreateNewAccount returns
        ' Nothing and the error names the field.
        Assert.Null(lApi.CreateNewAccount())
        Assert.False(lApi.SaveResult.success)
        Assert.Contains("Name", lApi.SaveResult.errors.Single().message)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class
