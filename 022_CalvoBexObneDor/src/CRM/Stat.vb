' Stores a country as an XPO object with a Guid key and a single name column. Adresa refers to it,
' and its name is the last part of Adresa's combined address. Its FieldsClass gives typed criteria
' operands, and other descriptors can chain into it under a path prefix.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
Public Class Stat
    Inherits XPObjectObneDor

    Private _Oid As Guid
    Private _Stat As String
    Private Shared _fields As FieldsClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    <Key(True)>
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' Adresa's CelaAdresa alias refers to this property as "Stat.Stat" inside a string, so
    ''' renaming it also requires changing that expression.
    ''' </summary>
    <DisplayName("Štát"), Size(30), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Stat As String
        Get
            Return _Stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Stat", _Stat, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log entries for a country show only its name.
            Return Stat
        End Get
    End Property

    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' The descriptor is created on first use and the same instance is reused afterwards.
            If ReferenceEquals(_fields, Nothing) Then _fields = New FieldsClass()
            Return _fields
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Adresa's descriptor calls this constructor with "Stat", so the operands here resolve to
        ''' paths such as "Stat.Stat".
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property Stat As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Stat"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

End Class
End Namespace
