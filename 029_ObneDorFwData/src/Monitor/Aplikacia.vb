' SOAP client for a monitoring web service that offers two one-way calls: recording an update with
' a version and an application type, and recording an error with a version, two error texts and an
' application type. Each call comes as a blocking method that goes through Invoke, and as an
' asynchronous pair that goes through InvokeAsync and later raises a matching Completed event. The
' endpoint comes from application settings. The Url and UseDefaultCredentials overrides share a
' flag, so default credentials switched on for a local endpoint are switched off again when the
' URL moves elsewhere, unless a caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Monitor
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="AplikaciaSoap", [Namespace]:="http://service.example/Monitor")>  _
Public Class Aplikacia
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Callback handed to InvokeAsync for update calls; it is created on the first asynchronous
    ''' call and reused after that.
    ''' </summary>
    Private ZapisAktualizaciuOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ZapisChybuOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once a caller chose the credentials, or when the endpoint was not local at
    ''' construction; while False, the Url setter may reset UseDefaultCredentials.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        Me.Url = My.MySettings.Default.ObneDor_Fw_Data_Monitor_Aplikacia
        ' A local endpoint gets default credentials automatically, but the flag stays False so
        ' this choice can be undone later; any other endpoint marks the choice as explicit.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are dropped only on a move from a local to a non-local URL when
            ' no caller set them: going from localhost:8080 to a remote host resets them, while a
            ' caller's own setting survives.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' Any assignment, even of the current value, pins the credential choice against later
            ' URL changes.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event ZapisAktualizaciuCompleted As ZapisAktualizaciuCompletedEventHandler
    
    '''<remarks/>
    Public Event ZapisChybuCompleted As ZapisChybuCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/Monitor/ZapisAktualizaciu", RequestNamespace:="http://service.example/Monitor", ResponseNamespace:="http://service.example/Monitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ZapisAktualizaciu(ByVal Verzia As String, ByVal AplikaciaTyp As Integer)
        Me.Invoke("ZapisAktualizaciu", New Object() {Verzia, AplikaciaTyp})
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ZapisAktualizaciuAsync(ByVal Verzia As String, ByVal AplikaciaTyp As Integer)
        Me.ZapisAktualizaciuAsync(Verzia, AplikaciaTyp, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ZapisAktualizaciuAsync(ByVal Verzia As String, ByVal AplikaciaTyp As Integer, ByVal userState As Object)
        ' The delegate is created lazily and then cached, so repeated calls pass the same
        ' callback.
        If (Me.ZapisAktualizaciuOperationCompleted Is Nothing) Then
            Me.ZapisAktualizaciuOperationCompleted = AddressOf Me.OnZapisAktualizaciuOperationCompleted
        End If
        Me.InvokeAsync("ZapisAktualizaciu", New Object() {Verzia, AplikaciaTyp}, Me.ZapisAktualizaciuOperationCompleted, userState)
    End Sub
    
    Private Sub OnZapisAktualizaciuOperationCompleted(ByVal arg As Object)
        ' With no subscribers the completion is dropped, along with any error it carries;
        ' otherwise the Error, Cancelled and UserState of the finished call are passed on.
        If (Not (Me.ZapisAktualizaciuCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ZapisAktualizaciuCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/Monitor/ZapisChybu", RequestNamespace:="http://service.example/Monitor", ResponseNamespace:="http://service.example/Monitor", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ZapisChybu(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer)
        Me.Invoke("ZapisChybu", New Object() {Verzia, Chyba1, Chyba2, AplikaciaTyp})
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ZapisChybuAsync(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer)
        Me.ZapisChybuAsync(Verzia, Chyba1, Chyba2, AplikaciaTyp, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ZapisChybuAsync(ByVal Verzia As String, ByVal Chyba1 As String, ByVal Chyba2 As String, ByVal AplikaciaTyp As Integer, ByVal userState As Object)
        ' Same lazy callback pattern as for updates, with its own field so the two events stay
        ' separate.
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
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub ZapisAktualizaciuCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub ZapisChybuCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace
