' Defines a persistent lookup record holding one source label of up to 50 characters under a
' generated Guid key. The label is written through SetPropertyValue and returned unchanged by
' LogString. FieldsClass and its lazily cached shared Fields instance give criteria operands for
' the key, the label and LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class ZdrojKontaktu
        Inherits XPObjectObneDor

        Sub New()
        End Sub
        ''' <summary>
        ''' Attaches the record to the given Session; the parameterless overload uses the base
        ''' class's parameterless constructor.
        ''' </summary>
        Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private _Oid As Guid
        ''' <summary>
        ''' XPO generates the Guid key, so callers leave Oid unset.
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

        Private _Zdroj As String
        ''' <summary>
        ''' ShowInGrid is used without an argument, and Size(50) limits the stored label.
        ''' </summary>
        <ShowInGrid()>
        <Size(50)>
        Public Property Zdroj As String
            Get
                Return _Zdroj
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Zdroj", _Zdroj, value)
            End Set
        End Property

        ''' <summary>
        ''' Logs the source label itself, so an unset Zdroj gives Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.Zdroj
            End Get
        End Property

#Region "XPO"
        ''' <summary>
        ''' GetNestedName yields "Zdroj" at the root or "&lt;path&gt;.Zdroj" when nested under a
        ''' referencing class.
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
            Public ReadOnly Property Zdroj As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Zdroj"))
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
        ''' Created on the first read and cached in the shared field for later callers.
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
