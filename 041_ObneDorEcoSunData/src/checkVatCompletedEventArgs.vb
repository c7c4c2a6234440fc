' Written from its callers (DataEnums.vb's checkVatCompletedEventHandler, ImportXMLWeb, 014's
' bFlyoutPanelICDPH): the answer of the VIES checkVat call in the form wsdl.exe gives it; Result is the
' request date, the rest as the service answers them.
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code")>
Public Class checkVatCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the answer values in the order Invoke returns them: request date, country code, VAT
    ''' number, validity, name, address; each property below casts one slot.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Date
        Get
            ' Throws if the call failed or was cancelled, so no slot is read from a failed answer.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Date)
        End Get
    End Property

    Public ReadOnly Property countryCode() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), String)
        End Get
    End Property

    Public ReadOnly Property vatNumber() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), String)
        End Get
    End Property

    ''' <summary>
    ''' Whether the service found the number valid; the other fields come back as the service sends
    ''' them.
    ''' </summary>
    Public ReadOnly Property valid() As Boolean
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), Boolean)
        End Get
    End Property

    Public ReadOnly Property name() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(4), String)
        End Get
    End Property

    Public ReadOnly Property address() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(5), String)
        End Get
    End Property
End Class
