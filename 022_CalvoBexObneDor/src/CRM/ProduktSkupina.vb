Imports DevExpress.Xpo

Namespace CRM
Public Class ProduktSkupina
    Inherits XPObjectObneDor


    Sub New()
    End Sub

    ''' <summary>
    ''' Binds the group to an XPO session. ProduktKarta can reference only groups that the same
    ''' session can load.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Global.System.Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid on first save.
    ''' </summary>
    <Key(True)>
    Public Property Oid As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Nazov As String
    <DisplayName("Názov")>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <SizeAttribute(30)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            ' Writing through SetPropertyValue marks the object changed so the session saves the
            ' new name.
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The FieldsClass is built lazily on the first access and then reused.
            If ReferenceEquals(_fields, Nothing) Then
                _fields = New FieldsClass()
            End If
            Return _fields
        End Get
    End Property
    Public Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass

        Public Sub New()
        End Sub
        ''' <summary>
        ''' The path passed here becomes the prefix of every operand, for example "Skupina" when
        ''' reached from ProduktKarta.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Oid() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class
    Shared _fields As FieldsClass
#End Region

End Class
End Namespace
