' Defines a persistent lookup record holding one type label of up to 20 characters under a
' generated Guid key. The label is written through SetPropertyValue and returned unchanged by
' LogString. FieldsClass and its lazily cached shared Fields instance give criteria operands for
' the key, the label and LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    Public Class TypOrganizacie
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

        Private _Typ As String
        ''' <summary>
        ''' Size(20) caps the stored label length. ShowInGrid names GlobalData without the CalvoBex
        ''' prefix that the other CRM classes write.
        ''' </summary>
        <Size(20)>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Typ As String
            Get
                Return _Typ
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Typ", _Typ, value)
            End Set
        End Property

        ''' <summary>
        ''' Logs the type label itself, so an unset Typ gives Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Me.Typ
            End Get
        End Property

#Region "XPO"
        ''' <summary>
        ''' GetNestedName yields "Typ" at the root or "&lt;path&gt;.Typ" when nested under a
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
            Public ReadOnly Property Typ As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Typ"))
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
        ''' Created on the first read and cached in the shared field.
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
