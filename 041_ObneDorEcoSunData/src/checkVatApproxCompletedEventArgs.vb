' Written from its caller (DataEnums.vb's checkVatApproxCompletedEventHandler): the answer of the VIES
' checkVatApprox call in the form wsdl.exe gives it; Result is the request date.
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code")>
Public Class checkVatApproxCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Date
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Date)
        End Get
    End Property
End Class
