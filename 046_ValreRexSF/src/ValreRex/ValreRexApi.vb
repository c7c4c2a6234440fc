' Creates account and opportunity records through SF.SforceService. The constructor builds the
' service proxy, Connect logs in and loads one sales-rep record, and CreateNewAccount and
' CreateNewOpportunity save records built from the public fields. Callers fill the Acc and Opp
' fields and call the SetOpp methods, which store each enum's description text, before creating
' records. Connect must run before CreateNewOpportunity, which reads the sales-rep Id that Connect
' loads. The account Id returned by CreateNewAccount is what CreateNewOpportunity expects as its
' argument, and SaveResult keeps the outcome of the latest create call.
Imports ValreRex.SF
Imports System.Net
Imports System.Reflection
Imports System.ComponentModel
Namespace Global.ValreRex
Public Class ValreRexApi
    Public Username As String = "crm.user@company.example"
    Public Password As String = "YOUR_PASSWORD"
    Private Service As SF.SforceService
    Private Salesrep As SF.Sales_Rep__c
    Public AccName As String
    Public AccStreet As String
    Public AccHouse_num As String
    Public AccZip As String
    Public AccCity As String
    ''' <summary>
    ''' CreateNewAccount writes these defaults into every account. Only the country is public; the
    ''' status, type, address type and language values cannot be changed from outside the class.
    ''' </summary>
    Public AccCountry As String = "SK"
    Private AccStatus As String = "Aktiv"
    Private AccType As String = "Customer"
    Private AccAddressType As String = "RL"
    Private AccLanguageCorrespondence As String = "En"

    Public OppName As String
    Public OppCloseDate As DateTime
    Public OppProbabilityOfInvestment As String

    Private OppProductUnit As String
    Private OppProductCategory As String
    Private OppSource As String
    Private OppStageName As String
    ''' <summary>
    ''' Outcome of the most recent create call, kept whether or not it succeeded, so a caller can
    ''' inspect it after a create method returns Nothing.
    ''' </summary>
    Public SaveResult As SF.SaveResult

    ''' <summary>
    ''' Stores the enum member's description text, or its name when it has none.
    ''' CreateNewOpportunity is the only reader of this value.
    ''' </summary>
    Public Sub SetOppProductUnit(ProductUnit As eProductUnit)
        OppProductUnit = GetEnumDescription(ProductUnit)
    End Sub

    Public Sub SetOppProductCategory(ProductCategory As eProductCategory)
        OppProductCategory = GetEnumDescription(ProductCategory)
    End Sub

    Public Sub SetOppStage(Stage As eStageName)
        OppStageName = GetEnumDescription(Stage)
    End Sub

    Public Sub SetOppSource(Source As eSource)
        OppSource = GetEnumDescription(Source)
    End Sub

    Public Sub New()
        Service = New SF.SforceService
        Salesrep = New SF.Sales_Rep__c
    End Sub

    ''' <summary>
    ''' The login must come first, because it points Service at the session's server and sets the
    ''' session header that the following query relies on.
    ''' </summary>
    Public Sub Connect()
        ConnectToSF(Username, Password, Service)
        Dim OSql As String = "SELECT Account__c,active__c,autoassign__c,Business_area__c,CountryForStatistics__c,Id,Name,related_user__c,SalesRepType__c,Sales_Rep_number__c FROM Sales_Rep__c where Name = 'VALRETOR, s.r.o.' "
        ' If the query finds no matching row, loadSfObjekt returns Nothing and Salesrep becomes
        ' Nothing.
        Salesrep = CType(loadSfObjekt(OSql, Service), SF.Sales_Rep__c)
    End Sub

    Public Function CreateNewAccount() As String
        Dim Acc As New SF.Account
        Acc.Name = AccName
        Acc.SAP_Street__c = AccStreet
        Acc.SAP_House_num__c = AccHouse_num
        Acc.ZIP__c = AccZip
        Acc.City__c = AccCity
        Acc.Country__c = AccCountry
        Acc.state__c = AccStatus
        Acc.Account_Type__c = AccType
        Acc.Address_type__c = AccAddressType
        Acc.LanguageCorrespondence__c = AccLanguageCorrespondence
        Dim AccId As String = String.Empty
        ' SaveSfObjekt returns the new Id, or Nothing when the server reports failure; in that
        ' case the details are in SaveResult.
        AccId = SaveSfObjekt(Acc, Service)
        If AccId IsNot String.Empty Then
        End If
        Return AccId
    End Function

    Public Function CreateNewOpportunity(AccId As String) As String
        Dim Opp As New SF.Opportunity
        Opp.AccountId = AccId
        Opp.Product_Unit__c = OppProductUnit
        Opp.Product_Categor__c = OppProductCategory
        Opp.Name = OppName
        Opp.OpportunitySource__c = OppSource
        ' Needs a sales rep loaded by Connect. Before Connect, Salesrep is the empty object from
        ' the constructor; after a Connect that found no row it is Nothing, and this line throws.
        Opp.Sales_Rep__c = Salesrep.Id
        Opp.CloseDate = OppCloseDate
        ' The XML serializer sends CloseDate only when this flag is True.
        Opp.CloseDateSpecified = True
        Opp.Probability_of_investment__c = OppProbabilityOfInvestment
        Opp.StageName = OppStageName

        Dim OppId As String = String.Empty
        OppId = SaveSfObjekt(Opp, Service)
        If OppId IsNot Nothing Then
        End If
        Return OppId
    End Function

    Private Function ConnectToSF(ByVal User As String, ByVal Password As String, ByVal loginService As SF.SforceService) As Boolean

        Try

            ' Sets the protocol process-wide through ServicePointManager, before the login request
            ' opens its connection.
            ServicePointManager.SecurityProtocol = CType(3072, SecurityProtocolType)
            ' 3600000 milliseconds is one hour, and it applies to every later call made on this
            ' proxy.
            loginService.Timeout = 3600000
            Dim loginResult As SF.LoginResult = loginService.login(User, Password)
            If loginResult.passwordExpired Then
                MsgBox("Passwort abgelaufen")
                Return False
            Else
                ' Later calls go to the server URL the login returned and carry its session id in
                ' the SOAP header.
                loginService.Url = loginResult.serverUrl
                loginService.SessionHeaderValue = New SF.SessionHeader()
                loginService.SessionHeaderValue.sessionId = loginResult.sessionId
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function query(ByVal Soql As String, Optional ByVal SfService As ValreRex.SF.SforceService = Nothing) As ValreRex.SF.QueryResult
        Dim qResult As ValreRex.SF.QueryResult = Nothing
        Try
            Dim queryOptions As Integer = 1
            qResult = SfService.query(Soql)
            Return qResult
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function loadSfObjekt(ByVal OSql As String, Optional ByVal SfService As ValreRex.SF.SforceService = Nothing) As ValreRex.SF.sObject
        Dim Objekt As ValreRex.SF.sObject = Nothing

        Try

            Dim ObjektList As New ArrayList
            Dim qResult As ValreRex.SF.QueryResult
            If SfService Is Nothing Then
                qResult = SfService.query(OSql)
            Else
                qResult = SfService.query(OSql)
            End If

            If qResult.done Then
                ' Uses only the first record of a completed result. Extra rows are ignored, and an
                ' empty result leaves Objekt as Nothing.
                If qResult.records IsNot Nothing AndAlso qResult.records.Length >= 1 Then Objekt = qResult.records(0)
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return Objekt
    End Function

    Private Function SaveSfObjekt(ByVal Objekt As ValreRex.SF.sObject, ByVal SfService As ValreRex.SF.SforceService) As String

        Try

            Dim TargetArr(0) As ValreRex.SF.sObject
            TargetArr(0) = Objekt
            Dim saveResults() As ValreRex.SF.SaveResult = SfService.create(TargetArr)
            ' Only one object is sent, so element 0 is its result. The field is set before the
            ' success check so that a failure stays visible to callers.
            SaveResult = saveResults(0)
            If SaveResult.success Then
                Objekt.Id = SaveResult.id
                Return Objekt.Id.ToString
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function

    Private Function GetEnumDescription(ByVal enumValue As [Enum]) As String
        Dim s As String = enumValue.ToString()
        ' The value must be a defined, named member; otherwise GetField returns Nothing and the
        ' next line throws.
        Dim enumField As FieldInfo = enumValue.GetType().GetField(s)
        Dim attributes() As Object = enumField.GetCustomAttributes(GetType(DescriptionAttribute), False)

        If (attributes IsNot Nothing) And (attributes.Length > 0) Then
            ' A member that has a DescriptionAttribute returns the attribute's text; a member
            ' without one keeps the name ToString gave it.
            s = attributes(0).Description.ToString
        End If

        Return s
    End Function

End Class
End Namespace
