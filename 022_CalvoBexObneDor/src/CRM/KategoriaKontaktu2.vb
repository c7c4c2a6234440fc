' Defines a persistent lookup record with a generated Guid key and one name of up to 50
' characters, written through SetPropertyValue. LogString returns that name unchanged. FieldsClass
' and the cached shared Fields instance provide criteria operands for the key, the name and
' LogString. The members match KategoriaKontaktu1 and KategoriaKontaktu3, as a separate persistent
' class.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class KategoriaKontaktu2
        Inherits XPObjectObneDor

        Sub New()
        End Sub
        ''' <summary>
        ''' Attaches the record to the given Session; without it the base class's parameterless
        ''' constructor is used.
        ''' </summary>
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates the Guid key, so callers do not set Oid when creating categories.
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

        Private _Nazov As String
        ''' <summary>
        ''' Size(50) limits the stored length, ShowInGrid passes an explicit value, and DisplayName
        ''' supplies the caption.
        ''' </summary>
        <Size(50)>
        <ShowInGrid(CalvoBex.GlobalData.InGrid.Visible)>
        <DisplayName("Názov")>
        Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Nazov", _Nazov, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns the name as is, so a category with no name logs as Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.Nazov
            End Get
        End Property

#Region "XPO"
        ''' <summary>
        ''' Operand names pass through GetNestedName, so this class yields "Nazov" at the root and
        ''' "&lt;path&gt;.Nazov" when created with a path.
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
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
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
        ''' Lazily creates the root FieldsClass on first access and caches it in the shared field.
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
