' Defines a persistent lookup record that holds one importance label of up to 50 characters under
' a generated Guid key. The label is written through SetPropertyValue and returned unchanged by
' LogString. FieldsClass and its shared Fields instance supply criteria operands for the key, the
' label and LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class DolezitostKontaktu
        Inherits XPObjectObneDor

        Sub New()
        End Sub
        ''' <summary>
        ''' Binds the new record to the given XPO Session; the parameterless overload above uses the
        ''' base class's parameterless constructor.
        ''' </summary>
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates this key, so new records need no manual Oid.
        ''' </summary>
        <Key(AutoGenerate:=True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                SetPropertyValue(Of Guid)("Oid", _Oid, value)
            End Set
        End Property

        Private _Dolezitost As String
        ''' <summary>
        ''' Size(50) limits the stored label length. ShowInGrid is applied here with no argument.
        ''' </summary>
        <ShowInGrid()>
        <Size(50)>
        <DisplayName("Dôležitosť")>
        Public Property Dolezitost As String
            Get
                Return _Dolezitost
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Dolezitost", _Dolezitost, value)
            End Set
        End Property

        ''' <summary>
        ''' Logs the label itself, so an unset label gives Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.Dolezitost
            End Get
        End Property

#Region "XPO"

        ''' <summary>
        ''' GetNestedName lets a referencing class reach these fields under a path prefix, while the
        ''' parameterless form yields bare names such as "Dolezitost".
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass
            Public Sub New()
            End Sub
            Public Sub New(propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Dolezitost As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Dolezitost"))
                End Get
            End Property
            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built once on the first read and cached in the shared field for every later caller.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If Object.ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property
#End Region
    End Class
End Namespace
