' Defines a persistent group record that holds only a Guid key and a name. It logs itself by that
' name and, through the shared Fields instance, offers criteria operands for its members.
Imports DevExpress.Xpo
Namespace System
Public Class Skupina
    Inherits XPObjectObneDor
#Region "Stav"
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <KeyAttribute(AutoGenerate:=True)>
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
    ''' Has no SizeAttribute, so the column takes XPO's default string size of 100 characters.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Visible)> Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The name doubles as the log text, Nothing until Nazov is set.
            Return Nazov
        End Get
    End Property


    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on first use and reused; without a lock, concurrent first calls can each
            ' create one, and the last assignment is kept.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass
        Public Sub New()

        End Sub

        Public Sub New(ByVal propertyName As String)
            ' Following XPO's FieldsClass pattern, a property name makes this a nested provider
            ' whose operands are prefixed with that name. For example, created with "Skupina",
            ' Nazov gives "Skupina.Nazov".
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
#End Region

End Class
End Namespace
