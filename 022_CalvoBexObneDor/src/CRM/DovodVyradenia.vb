' Defines a persisted removal reason as an XPO object: a Guid key and one displayed text, written
' through SetPropertyValue so the session tracks the change. The shared Fields helper builds
' criteria operands for its properties. LogString reports the reason text.
Imports DevExpress.Xpo

Namespace CRM
Public Class DovodVyradenia
    Inherits XPObjectObneDor

    Sub New()
    End Sub

    ''' <summary>
    ''' The session constructor binds the object to the given XPO session. The parameterless one
    ''' relies on the base default constructor.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Global.System.Guid
    ''' <summary>
    ''' Key(True) makes Oid the primary key and lets XPO generate the Guid when the object is first
    ''' saved.
    ''' </summary>
    <Key(True)>
    Public Property Oid As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(value As Global.System.Guid)
            ' Storing through SetPropertyValue raises the change notification that XPO needs to
            ' persist the new value.
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Dovod As String
    <ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Dôvod")>
    Public Property Dovod As String
        Get
            Return _Dovod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Dovod", _Dovod, value)
        End Set
    End Property

#Region "Fields"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Dovod
        End Get
    End Property
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The FieldsClass instance is built on first access and then reused for every later
            ' call.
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
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Oid() As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each call returns a new operand named via GetNestedName, so an instance created
                ' with a parent path yields the nested property path.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
        Public ReadOnly Property Dovod() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Dovod"))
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
