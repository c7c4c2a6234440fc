' Defines a persistent lookup entry for task states. It pairs an integer code that grids hide with
' the state text they show, plus a Pevne flag. The save and delete hooks hand straight to the base
' class, and LogString returns the state text. The nested FieldsClass, reached through the shared
' Fields instance, offers a criteria operand for each persisted member.
Imports DevExpress.Xpo
Imports CalvoBex.ObneDor.System
Namespace CRM
Public Class StavUlohy
    Inherits XPObjectObneDor

#Region "Stav"
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <KeyAttribute(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _StavID As Integer
    ''' <summary>
    ''' The code is separate from the Guid key Oid, so nothing here keeps it unique across states.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("Kód"), SizeAttribute(2), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property StavID As Integer
        Get
            Return _StavID
        End Get
        Set(value As Integer)
            ' The untyped call still resolves to the generic overload, with Integer inferred from
            ' the field and the value.
            SetPropertyValue("StavID", _StavID, value)
        End Set
    End Property


    Private _Stav As String
    <SizeAttribute(25), DevExpress.Xpo.DisplayName("Stav"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Stav As String
        Get
            Return _Stav
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Stav", _Stav, value)
        End Set
    End Property

    ''' <summary>
    ''' The field starts False, so a freshly created state is not Pevne until the flag is set
    ''' explicitly.
    ''' </summary>
    Private _Pevne As Boolean = False
    <EditCiselnik(False)>
    Public Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Pevne", _Pevne, value)
        End Set
    End Property

    Protected Overrides Sub OnDeleting()
        If Pevne Then
        End If
        ' Calling MyBase.OnDeleting keeps the base class's delete handling in the chain; without
        ' it that handling would be skipped.
        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnSaving()
        ' Only delegates, so saving a state runs exactly the base class's save handling.
        MyBase.OnSaving()
    End Sub


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log text is the state text, Nothing while Stav is unset.
            Return Stav 
        End Get
    End Property


    Private Shared _fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built once on first use and then shared; concurrent first calls can each create one,
            ' and the last assignment wins.
            If ReferenceEquals(_fields, Nothing) Then
                _fields = New FieldsClass()
            End If
            Return _fields
        End Get
    End Property
#End Region


    Public Class FieldsClass
        Inherits XPObjectObneDor.FieldsClass
        Public Sub New()

        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
        Public ReadOnly Property StavID As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("StavID"))
            End Get
        End Property

        Public ReadOnly Property Stav As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Stav"))
            End Get
        End Property

        Public ReadOnly Property Pevne As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Gives the "Pevne" path, or a prefixed one when nested. For example, New
                ' BinaryOperator(StavUlohy.Fields.Pevne, True) selects states with the flag set.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Pevne"))
            End Get
        End Property

        Public Overloads ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class
End Class
End Namespace
