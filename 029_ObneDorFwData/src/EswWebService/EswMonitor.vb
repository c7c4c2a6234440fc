' Client proxy that calls remote SOAP operations over HTTP through the SoapHttpClientProtocol base
' class. Each operation has three parts. A blocking method passes its arguments to Invoke by
' operation name and casts the first result. An Async pair starts the same call with InvokeAsync.
' A private completion handler repacks the outcome into a typed event. The endpoint comes from
' application settings when the object is built. The shadowed Url and UseDefaultCredentials
' properties share one flag, which decides whether moving away from a local endpoint also turns
' off default Windows credentials.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EswWebService
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory "code"
    ''' opens the class in the code editor instead of a designer. The binding name and namespace
    ''' must match the service description, because SOAP actions and message element namespaces are
    ''' built from them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3190.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EswMonitorSoap", [Namespace]:="http://licensing.example/EswMonitor")>  _
    Public Class EswMonitor
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field holds the callback that InvokeAsync runs when a call of
        ''' that operation ends. The Async methods create it on first use and reuse it for every
        ''' later call.
        ''' </summary>
        Private ZistiRegistraciuNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZistiRegistraciuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VyziadajLicenciuNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VyziadajLicenciuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZapisLicenciuNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZapisLicenciuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZapisDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZapisAktualizaciuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ZapisChybuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicencnyKlucOverOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicencnyKlucXDniOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is true once a caller has chosen the credential mode, or when the object is
        ''' built for a non-local endpoint. While it stays false, the Url setter may switch default
        ''' credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The constructor reads the endpoint from settings and then decides the starting
        ''' credential mode from whether that endpoint is on the local machine.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter below, so the local-to-remote
            ' credential check already runs here.
            Me.Url = My.MySettings.Default.ObneDor_Fw_Data_localhost_EswMonitor
            ' For a local development endpoint, such as host localhost on port 8080, the current
            ' Windows identity is sent by default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Setting UseDefaultCredentials through the shadowed property has just set the
                ' flag to true, so it must be reset after that call. Otherwise a later switch to a
                ' remote Url would keep sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, the credential setting is treated as already chosen, so
                ' later Url changes never alter it automatically.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The base Url property is shadowed so that changing the endpoint can also adjust
        ''' credentials. Code that holds the object through a base-class reference bypasses this
        ''' setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only in one case: the old Url is local, the
                ' caller never set the credential mode, and the new Url is not local. For example,
                ' going from localhost port 8080 to a remote host clears them. Going from one
                ' remote host to another changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so the explicit-choice flag stays
                    ' false. A later move back to a local Url therefore does not turn credentials
                    ' on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is read in the check above before this line replaces it, so the
                ' comparison uses the old endpoint.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here counts as an explicit choice and stops the Url setter from changing
        ''' credentials afterwards, even if the same value is assigned.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' The flag is set after the base value so that both reflect the caller's choice
                ' together.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from the matching private completion handler. It is
        ''' raised only when the corresponding Async method started the call, never by the blocking
        ''' methods.
        ''' </summary>
        Public Event ZistiRegistraciuNewCompleted As ZistiRegistraciuNewCompletedEventHandler
        
        Public Event ZistiRegistraciuCompleted As ZistiRegistraciuCompletedEventHandler
        
        Public Event VyziadajLicenciuNewCompleted As VyziadajLicenciuNewCompletedEventHandler
        
        Public Event VyziadajLicenciuCompleted As VyziadajLicenciuCompletedEventHandler
        
        Public Event ZapisLicenciuNewCompleted As ZapisLicenciuNewCompletedEventHandler
        
        Public Event ZapisLicenciuCompleted As ZapisLicenciuCompletedEventHandler
        
        Public Event ZapisDemoCompleted As ZapisDemoCompletedEventHandler
        
        Public Event ZapisAktualizaciuCompleted As ZapisAktualizaciuCompletedEventHandler
        
        Public Event ZapisChybuCompleted As ZapisChybuCompletedEventHandler
        
        Public Event GetLicencnyKlucOverCompleted As GetLicencnyKlucOverCompletedEventHandler
        
        Public Event GetLicencnyKlucXDniCompleted As GetLicencnyKlucXDniCompletedEventHandler
        
        ''' <summary>
        ''' The action URI and the Wrapped, Literal style mean the argument is serialized inside an
        ''' element named after the operation. The response is read from the matching wrapper, so
        ''' the names here must match the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZistiRegistraciuNew", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZistiRegistraciuNew(ByVal lsRegistraciaX As sRegistraciaX) As sRegistraciaOdpoved
            ' Invoke sends the request and blocks until the reply arrives. A SOAP fault or a
            ' transport error surfaces as an exception thrown from this call rather than as a
            ' returned value.
            Dim results() As Object = Me.Invoke("ZistiRegistraciuNew", New Object() {lsRegistraciaX})
            ' The reply's single return value is the first element of the results array. The cast
            ' fails if the serializer produced a different type.
            Return CType(results(0),sRegistraciaOdpoved)
        End Function
        
        ''' <summary>
        ''' This overload passes a Nothing user state, so concurrent calls started this way cannot
        ''' be told apart in the event or cancelled one by one.
        ''' </summary>
        Public Overloads Sub ZistiRegistraciuNewAsync(ByVal lsRegistraciaX As sRegistraciaX)
            Me.ZistiRegistraciuNewAsync(lsRegistraciaX, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is passed through to the completion event and is also the key used by
        ''' CancelAsync to find this pending call.
        ''' </summary>
        Public Overloads Sub ZistiRegistraciuNewAsync(ByVal lsRegistraciaX As sRegistraciaX, ByVal userState As Object)
            ' The callback delegate is created lazily once and stored, so repeated calls reuse one
            ' delegate instead of allocating a new one each time.
            If (Me.ZistiRegistraciuNewOperationCompleted Is Nothing) Then
                Me.ZistiRegistraciuNewOperationCompleted = AddressOf Me.OnZistiRegistraciuNewOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later posts the callback through the
            ' synchronization context captured here, so the event normally runs on the caller's UI
            ' thread when there is one.
            Me.InvokeAsync("ZistiRegistraciuNew", New Object() {lsRegistraciaX}, Me.ZistiRegistraciuNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument always arrives as InvokeCompletedEventArgs from the base class. The handler
        ''' converts it into the operation's own event-argument type.
        ''' </summary>
        Private Sub OnZistiRegistraciuNewOperationCompleted(ByVal arg As Object)
            ' The ZistiRegistraciuNewCompletedEvent field is the hidden delegate VB generates for
            ' the event. When nobody has subscribed, the result, including any error, is silently
            ' discarded.
            If (Not (Me.ZistiRegistraciuNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. Subscribers
                ' must check Error and Cancelled before reading the result.
                RaiseEvent ZistiRegistraciuNewCompleted(Me, New ZistiRegistraciuNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes and returns plain strings, so the reply is cast to String rather
        ''' than to a structured response type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZistiRegistraciu", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZistiRegistraciu(ByVal lIco As String) As String
            ' The single argument array defines the order of parameters in the request, and that
            ' order must match the service's parameter list.
            Dim results() As Object = Me.Invoke("ZistiRegistraciu", New Object() {lIco})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ZistiRegistraciuAsync(ByVal lIco As String)
            Me.ZistiRegistraciuAsync(lIco, Nothing)
        End Sub
        
        Public Overloads Sub ZistiRegistraciuAsync(ByVal lIco As String, ByVal userState As Object)
            If (Me.ZistiRegistraciuOperationCompleted Is Nothing) Then
                Me.ZistiRegistraciuOperationCompleted = AddressOf Me.OnZistiRegistraciuOperationCompleted
            End If
            Me.InvokeAsync("ZistiRegistraciu", New Object() {lIco}, Me.ZistiRegistraciuOperationCompleted, userState)
        End Sub
        
        Private Sub OnZistiRegistraciuOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZistiRegistraciuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZistiRegistraciuCompleted(Me, New ZistiRegistraciuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation follows the same synchronous, Async and completion pattern as
        ''' ZistiRegistraciuNew, but it carries sLicencieX and sLicencieOdpoved.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/VyziadajLicenciuNew", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VyziadajLicenciuNew(ByVal lsLicencieX As sLicencieX) As sLicencieOdpoved
            Dim results() As Object = Me.Invoke("VyziadajLicenciuNew", New Object() {lsLicencieX})
            Return CType(results(0),sLicencieOdpoved)
        End Function
        
        Public Overloads Sub VyziadajLicenciuNewAsync(ByVal lsLicencieX As sLicencieX)
            Me.VyziadajLicenciuNewAsync(lsLicencieX, Nothing)
        End Sub
        
        Public Overloads Sub VyziadajLicenciuNewAsync(ByVal lsLicencieX As sLicencieX, ByVal userState As Object)
            If (Me.VyziadajLicenciuNewOperationCompleted Is Nothing) Then
                Me.VyziadajLicenciuNewOperationCompleted = AddressOf Me.OnVyziadajLicenciuNewOperationCompleted
            End If
            Me.InvokeAsync("VyziadajLicenciuNew", New Object() {lsLicencieX}, Me.VyziadajLicenciuNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnVyziadajLicenciuNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.VyziadajLicenciuNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VyziadajLicenciuNewCompleted(Me, New VyziadajLicenciuNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/VyziadajLicenciu", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VyziadajLicenciu(ByVal oidstr As String, ByVal lIco As String) As String
            ' The two strings go into the request in the order oidstr, then lIco. Swapping them in
            ' the array would send each value under the other's element.
            Dim results() As Object = Me.Invoke("VyziadajLicenciu", New Object() {oidstr, lIco})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Like the other single-argument overloads, this passes Nothing as userState to the full
        ''' overload.
        ''' </summary>
        Public Overloads Sub VyziadajLicenciuAsync(ByVal oidstr As String, ByVal lIco As String)
            Me.VyziadajLicenciuAsync(oidstr, lIco, Nothing)
        End Sub
        
        Public Overloads Sub VyziadajLicenciuAsync(ByVal oidstr As String, ByVal lIco As String, ByVal userState As Object)
            If (Me.VyziadajLicenciuOperationCompleted Is Nothing) Then
                Me.VyziadajLicenciuOperationCompleted = AddressOf Me.OnVyziadajLicenciuOperationCompleted
            End If
            Me.InvokeAsync("VyziadajLicenciu", New Object() {oidstr, lIco}, Me.VyziadajLicenciuOperationCompleted, userState)
        End Sub
        
        Private Sub OnVyziadajLicenciuOperationCompleted(ByVal arg As Object)
            If (Not (Me.VyziadajLicenciuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VyziadajLicenciuCompleted(Me, New VyziadajLicenciuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ZapisLicenciuNew uses the same request and response types as VyziadajLicenciuNew but is
        ''' bound to its own SOAP action and operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZapisLicenciuNew", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZapisLicenciuNew(ByVal lsLicencieX As sLicencieX) As sLicencieOdpoved
            Dim results() As Object = Me.Invoke("ZapisLicenciuNew", New Object() {lsLicencieX})
            Return CType(results(0),sLicencieOdpoved)
        End Function
        
        Public Overloads Sub ZapisLicenciuNewAsync(ByVal lsLicencieX As sLicencieX)
            Me.ZapisLicenciuNewAsync(lsLicencieX, Nothing)
        End Sub
        
        Public Overloads Sub ZapisLicenciuNewAsync(ByVal lsLicencieX As sLicencieX, ByVal userState As Object)
            If (Me.ZapisLicenciuNewOperationCompleted Is Nothing) Then
                Me.ZapisLicenciuNewOperationCompleted = AddressOf Me.OnZapisLicenciuNewOperationCompleted
            End If
            Me.InvokeAsync("ZapisLicenciuNew", New Object() {lsLicencieX}, Me.ZapisLicenciuNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnZapisLicenciuNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZapisLicenciuNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZapisLicenciuNewCompleted(Me, New ZapisLicenciuNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The five strings are sent positionally. Each must keep its place in the object array to
        ''' match the service's parameter list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZapisLicenciu", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZapisLicenciu(ByVal licencia As String, ByVal lIco As String, ByVal ltele As String, ByVal lMail As String, ByVal ldovod As String) As String
            Dim results() As Object = Me.Invoke("ZapisLicenciu", New Object() {licencia, lIco, ltele, lMail, ldovod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ZapisLicenciuAsync(ByVal licencia As String, ByVal lIco As String, ByVal ltele As String, ByVal lMail As String, ByVal ldovod As String)
            Me.ZapisLicenciuAsync(licencia, lIco, ltele, lMail, ldovod, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array here repeats the synchronous one, so any change to the parameters
        ''' must be made in both places.
        ''' </summary>
        Public Overloads Sub ZapisLicenciuAsync(ByVal licencia As String, ByVal lIco As String, ByVal ltele As String, ByVal lMail As String, ByVal ldovod As String, ByVal userState As Object)
            If (Me.ZapisLicenciuOperationCompleted Is Nothing) Then
                Me.ZapisLicenciuOperationCompleted = AddressOf Me.OnZapisLicenciuOperationCompleted
            End If
            Me.InvokeAsync("ZapisLicenciu", New Object() {licencia, lIco, ltele, lMail, ldovod}, Me.ZapisLicenciuOperationCompleted, userState)
        End Sub
        
        Private Sub OnZapisLicenciuOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZapisLicenciuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZapisLicenciuCompleted(Me, New ZapisLicenciuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns nothing, so Invoke's result array is ignored. Failures still show
        ''' up as exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZapisDemo", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ZapisDemo(ByVal suhlas As Boolean, ByVal meno As String, ByVal firma As String, ByVal mesto As String, ByVal mail As String, ByVal telefon As String, ByVal aplikacia As String, ByVal stranka As String, ByVal download As String, ByVal referer As String, ByVal ip As String, ByVal sid As String, ByVal uid As String)
            ' Thirteen values are sent in declaration order, with the Boolean first. Adding or
            ' reordering parameters must be mirrored in ZapisDemoAsync.
            Me.Invoke("ZapisDemo", New Object() {suhlas, meno, firma, mesto, mail, telefon, aplikacia, stranka, download, referer, ip, sid, uid})
        End Sub
        
        Public Overloads Sub ZapisDemoAsync(ByVal suhlas As Boolean, ByVal meno As String, ByVal firma As String, ByVal mesto As String, ByVal mail As String, ByVal telefon As String, ByVal aplikacia As String, ByVal stranka As String, ByVal download As String, ByVal referer As String, ByVal ip As String, ByVal sid As String, ByVal uid As String)
            Me.ZapisDemoAsync(suhlas, meno, firma, mesto, mail, telefon, aplikacia, stranka, download, referer, ip, sid, uid, Nothing)
        End Sub
        
        Public Overloads Sub ZapisDemoAsync(ByVal suhlas As Boolean, ByVal meno As String, ByVal firma As String, ByVal mesto As String, ByVal mail As String, ByVal telefon As String, ByVal aplikacia As String, ByVal stranka As String, ByVal download As String, ByVal referer As String, ByVal ip As String, ByVal sid As String, ByVal uid As String, ByVal userState As Object)
            If (Me.ZapisDemoOperationCompleted Is Nothing) Then
                Me.ZapisDemoOperationCompleted = AddressOf Me.OnZapisDemoOperationCompleted
            End If
            Me.InvokeAsync("ZapisDemo", New Object() {suhlas, meno, firma, mesto, mail, telefon, aplikacia, stranka, download, referer, ip, sid, uid}, Me.ZapisDemoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Void operations have no result to expose, so their completion handlers build a plain
        ''' AsyncCompletedEventArgs carrying only error, cancellation and user state.
        ''' </summary>
        Private Sub OnZapisDemoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZapisDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZapisDemoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AplikaciaTyp is serialized as an integer element. Verzia is sent as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZapisAktualizaciu", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ZapisAktualizaciu(ByVal Verzia As String, ByVal AplikaciaTyp As Integer)
            Me.Invoke("ZapisAktualizaciu", New Object() {Verzia, AplikaciaTyp})
        End Sub
        
        Public Overloads Sub ZapisAktualizaciuAsync(ByVal Verzia As String, ByVal AplikaciaTyp As Integer)
            Me.ZapisAktualizaciuAsync(Verzia, AplikaciaTyp, Nothing)
        End Sub
        
        Public Overloads Sub ZapisAktualizaciuAsync(ByVal Verzia As String, ByVal AplikaciaTyp As Integer, ByVal userState As Object)
            If (Me.ZapisAktualizaciuOperationCompleted Is Nothing) Then
                Me.ZapisAktualizaciuOperationCompleted = AddressOf Me.OnZapisAktualizaciuOperationCompleted
            End If
            Me.InvokeAsync("ZapisAktualizaciu", New Object() {Verzia, AplikaciaTyp}, Me.ZapisAktualizaciuOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler follows the same subscriber check and repacking as the other void
        ''' operations.
        ''' </summary>
        Private Sub OnZapisAktualizaciuOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZapisAktualizaciuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZapisAktualizaciuCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four values are sent in the order Verzia, Chyba1, Chyba2, AplikaciaTyp, and nothing
        ''' comes back on success.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/ZapisChybu", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ZapisChybu(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer)
            Me.Invoke("ZapisChybu", New Object() {Verzia, Chyba1, Chyba2, AplikaciaTyp})
        End Sub
        
        Public Overloads Sub ZapisChybuAsync(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer)
            Me.ZapisChybuAsync(Verzia, Chyba1, Chyba2, AplikaciaTyp, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback for this operation is also created once and cached in
        ''' ZapisChybuOperationCompleted.
        ''' </summary>
        Public Overloads Sub ZapisChybuAsync(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer, ByVal userState As Object)
            If (Me.ZapisChybuOperationCompleted Is Nothing) Then
                Me.ZapisChybuOperationCompleted = AddressOf Me.OnZapisChybuOperationCompleted
            End If
            Me.InvokeAsync("ZapisChybu", New Object() {Verzia, Chyba1, Chyba2, AplikaciaTyp}, Me.ZapisChybuOperationCompleted, userState)
        End Sub
        
        Private Sub OnZapisChybuOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZapisChybuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZapisChybuCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetLicencnyKlucOver and GetLicencnyKlucXDni share the sKlucX request and sKlucOdpoved
        ''' reply types. They differ only in the operation name and SOAP action sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/GetLicencnyKlucOver", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicencnyKlucOver(ByVal lsKlucX As sKlucX) As sKlucOdpoved
            Dim results() As Object = Me.Invoke("GetLicencnyKlucOver", New Object() {lsKlucX})
            Return CType(results(0),sKlucOdpoved)
        End Function
        
        Public Overloads Sub GetLicencnyKlucOverAsync(ByVal lsKlucX As sKlucX)
            Me.GetLicencnyKlucOverAsync(lsKlucX, Nothing)
        End Sub
        
        Public Overloads Sub GetLicencnyKlucOverAsync(ByVal lsKlucX As sKlucX, ByVal userState As Object)
            If (Me.GetLicencnyKlucOverOperationCompleted Is Nothing) Then
                Me.GetLicencnyKlucOverOperationCompleted = AddressOf Me.OnGetLicencnyKlucOverOperationCompleted
            End If
            Me.InvokeAsync("GetLicencnyKlucOver", New Object() {lsKlucX}, Me.GetLicencnyKlucOverOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler packs the reply into GetLicencnyKlucOverCompletedEventArgs, which receives
        ''' the raw results array.
        ''' </summary>
        Private Sub OnGetLicencnyKlucOverOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicencnyKlucOverCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicencnyKlucOverCompleted(Me, New GetLicencnyKlucOverCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The same structured request type as GetLicencnyKlucOver is sent to a different
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing.example/EswMonitor/GetLicencnyKlucXDni", RequestNamespace:="http://licensing.example/EswMonitor", ResponseNamespace:="http://licensing.example/EswMonitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicencnyKlucXDni(ByVal lsKlucX As sKlucX) As sKlucOdpoved
            Dim results() As Object = Me.Invoke("GetLicencnyKlucXDni", New Object() {lsKlucX})
            Return CType(results(0),sKlucOdpoved)
        End Function
        
        Public Overloads Sub GetLicencnyKlucXDniAsync(ByVal lsKlucX As sKlucX)
            Me.GetLicencnyKlucXDniAsync(lsKlucX, Nothing)
        End Sub
        
        Public Overloads Sub GetLicencnyKlucXDniAsync(ByVal lsKlucX As sKlucX, ByVal userState As Object)
            If (Me.GetLicencnyKlucXDniOperationCompleted Is Nothing) Then
                Me.GetLicencnyKlucXDniOperationCompleted = AddressOf Me.OnGetLicencnyKlucXDniOperationCompleted
            End If
            Me.InvokeAsync("GetLicencnyKlucXDni", New Object() {lsKlucX}, Me.GetLicencnyKlucXDniOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Subscribers get the reply through GetLicencnyKlucXDniCompletedEventArgs. A call started
        ''' with no subscriber attached is dropped when it completes.
        ''' </summary>
        Private Sub OnGetLicencnyKlucXDniOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicencnyKlucXDniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicencnyKlucXDniCompleted(Me, New GetLicencnyKlucXDniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is protected, so this public shadow exposes it. It cancels the
        ''' pending asynchronous call whose userState matches, and that call's event then reports
        ''' Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A Url counts as a local development endpoint only when its host is localhost, compared
        ''' without regard to case, and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or empty Url is reported as not local instead of being parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed Url makes the Uri constructor throw, and the exception
            ' escapes from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other host or low port, including the standard web ports, is treated as
            ' remote.
            Return false
        End Function
    End Class
    
End Namespace
