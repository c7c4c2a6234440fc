' Creates a test Account and a linked Opportunity in Salesforce when the button is clicked, using
' the generated SforceService SOAP proxy. The click handler first logs in through ConnectToSF.
' Login must come first because it points the service at the session's server URL and attaches the
' session header that later calls need. It then reads one Sales_Rep__c record with loadSfObjekt
' and saves the Account with saveSfObjekt. The returned Account Id and the rep's Id go into the
' Opportunity before it is saved, and each new Id is shown in a text box.
Imports ValreRex.SF
Imports System.Net

Namespace Global.ValreRex
Public Class Form2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try


            Dim User As String = "sales.user@company.example"
            Dim passw As String = "YOUR_PASSWORD_AND_SECURITY_TOKEN"

            Dim SfService As New SforceService

            ConnectToSF(User, passw, SfService)

            Dim SalesRep As New Sales_Rep__c

            Dim sof As String = "SELECT Account__c,active__c,autoassign__c,Business_area__c,CountryForStatistics__c,Id,Name,related_user__c,SalesRepType__c,Sales_Rep_number__c FROM Sales_Rep__c where Name = 'Example Sales, s.r.o.' "

            ' Only the first matching record is used, and SalesRep becomes Nothing when no row has
            ' that name.
            SalesRep = loadSfObjekt(sof, SfService)


            'Insert Account
            Dim Account As New Account
            Account.Name = "TestFirma12"
            Account.SAP_Street__c = "Teststreet"
            Account.SAP_House_num__c = "1"
            Account.ZIP__c = "010 01"
            Account.City__c = "ZILINA"
            Account.Country__c = "SK"
            Account.state__c = "Aktiv"
            Account.Account_Type__c = "Customer"
            Account.Address_type__c = "RL"
            Account.LanguageCorrespondence__c = "En"

            Dim accountId As String = String.Empty
            accountId = saveSfObjekt(Account, SfService)
            If (accountId Is String.Empty) Then

            Else
                txtACCId.Text = accountId
                ' DoEvents lets the form repaint the new Id before the next web call blocks the UI
                ' thread again.
                Application.DoEvents()
            End If

            'Insert Opportunity
            Dim Opportunity As New Opportunity
            Opportunity.AccountId = accountId
            Opportunity.Product_Unit__c = "A) Moulding"
            Opportunity.Product_Categor__c = "A1) Powerline Moulding"
            Opportunity.Name = "Test Opportunity 12"
            Opportunity.OpportunitySource__c = "Visit To the customer"
            Opportunity.Sales_Rep__c = SalesRep.Id
            Opportunity.CloseDate = CDate("2018-12-31")
            ' The Specified flag makes the serializer send CloseDate, because a value-type date is
            ' otherwise left out of the SOAP request.
            Opportunity.CloseDateSpecified = True
            Opportunity.Probability_of_investment__c = "30"
            Opportunity.StageName = "Potential"

            Dim OpportunityId As String = String.Empty
            OpportunityId = saveSfObjekt(Opportunity, SfService)
            If Not OpportunityId Is Nothing Then
                txtOppId.Text = OpportunityId
                Application.DoEvents()

            End If

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Public Shared Function ConnectToSF(ByVal User As String, ByVal Password As String, ByVal service As SforceService) As Boolean
        Try
            ' Sets TLS 1.2 for every ServicePointManager connection in the process, not only this
            ' service.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            service.Timeout = 3600000 'One Hour
            Dim lResult As SF.LoginResult = service.login(User, Password)
            If lResult.passwordExpired Then
                MsgBox("Passwort abgelaufen")
                Return False
            End If
            ' Login goes to the default endpoint, but later calls must target the instance URL
            ' returned here and carry the session id in the SOAP header.
            service.Url = lResult.serverUrl
            service.SessionHeaderValue = New SessionHeader()
            service.SessionHeaderValue.sessionId = lResult.sessionId
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs one SOQL query and returns the first result batch unchanged, without following further
    ''' batches.
    ''' </summary>
    Private Shared Function query(ByVal Soql As String, Optional ByVal SfService As SforceService = Nothing) As QueryResult
        Dim qr As QueryResult = Nothing
        Try

            Dim continue1 As Integer = 1
            qr = SfService.query(Soql)
            Return qr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function loadSfObjekt(ByVal OSql As String, Optional ByVal SfService As SforceService = Nothing) As sObject
        Dim sObj As SF.sObject = Nothing
        Try
            'List of all found objects
            Dim all As ArrayList = New ArrayList()

            Dim qr As SF.QueryResult
            If SfService Is Nothing Then
                qr = SfService.query(OSql)
            Else
                qr = SfService.query(OSql)
            End If
            'Verara ob die ausgabe korrekt war
            If qr.done Then
                ' Records are read only when the whole result came back in one batch. A missing or
                ' empty records array leaves sObj as Nothing.
                If Not (qr.records Is Nothing) AndAlso Not (qr.records.Length < 1) Then
                    sObj = qr.records(0)
                End If
            End If
        Catch ex As Exception
            Throw ex

        End Try
        Return sObj
    End Function

    ''' <summary>
    ''' saves an sObjekt and returns the Id of the saved object 
    ''' </summary>
    ''' <param name="Objekt"></param>
    ''' <param name="SfService"></param>
    ''' <returns>Returns the Id of the record</returns>
    ''' <remarks></remarks>
    Public Shared Function saveSfObjekt(ByVal Objekt As sObject, ByVal SfService As SforceService) As String
        Try
            'Array erstellen
            Dim sObjects(0) As sObject

            sObjects(0) = Objekt
            'speichern
            Dim results1 As SF.SaveResult()
            ' create takes an array, so the single object is wrapped in a one-element array and
            ' only result 0 is inspected.
            results1 = SfService.create(sObjects)
            'Success oder nicht
            If results1(0).success Then
                ' Writes the new Id back onto the passed object, so the caller's instance carries
                ' it too.
                Objekt.Id = results1(0).id
                Return Objekt.Id.ToString
            End If

        Catch ex As Exception
            Throw ex

        End Try
        Return False
    End Function

End Class
End Namespace
