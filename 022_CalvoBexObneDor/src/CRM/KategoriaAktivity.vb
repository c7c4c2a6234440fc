' Two small persistent lookup classes, each with a generated Guid key and a 30-character Nazov
' that also serves as its LogString. KategoriaAktivity additionally exposes a shared Fields helper
' that builds DevExpress criteria operands, so queries can refer to its Oid, Nazov and LogString
' without repeating string literals. The names inside that helper must stay in step with the
' property names, because criteria are resolved against those names when they are evaluated.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class SkupinaAktivity
        Inherits XPObjectObneDor

#Region "Properties"
        Private _Oid As Guid
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Nazov As String
        <ShowInGrid(GlobalData.InGrid.Visible), Size(30)> _
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Nazov", _Nazov, value)
            End Set
        End Property
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        ''' <summary>
        ''' SkupinaAktivity has no Fields helper, so criteria on it must name its properties as
        ''' strings.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Nazov
            End Get
        End Property
#End Region
    End Class

    Public Class KategoriaAktivity
        Inherits XPObjectObneDor

#Region "Properties"
        Private _Oid As Guid
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Nazov As String
        <ShowInGrid(GlobalData.InGrid.Visible), Size(30), DisplayName("Názov")> _
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Nazov", _Nazov, value)
            End Set
        End Property
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Nazov
            End Get
        End Property
#End Region

#Region "Criteria"
        ''' <summary>
        ''' The instance is created on first access and reused for every later call. It holds no
        ''' per-query state, because each of its properties builds a new operand.
        ''' </summary>
        Public Shared ReadOnly Property Fields() As FieldsClass
            Get
                If Object.ReferenceEquals(_fields, Nothing) Then
                    _fields = New FieldsClass()
                End If
                Return _fields
            End Get
        End Property

        Private Shared _fields As FieldsClass
        ''' <summary>
        ''' Extends the base's FieldsClass. The string constructor hands a property name to the
        ''' base, which GetNestedName then uses when forming operand names.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            ''' <summary>
            ''' Each access returns a fresh OperandProperty. For example,
            ''' KategoriaAktivity.Fields.Nazov = "x" yields a criterion on the Nazov property.
            ''' </summary>
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property

            Public ReadOnly Property Nazov() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property

            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property

        End Class
#End Region
    End Class

End Namespace
