Imports DevExpress.Xpo

Namespace CRM
Public Class ProduktKarta

    Inherits XPObjectObneDor

    Sub New()
    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Global.System.Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid key on first save. Callers need not assign it.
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

    Private _Cislo As String
    ''' <summary>
    ''' SizeAttribute caps the stored column at 35 characters. The grid uses the default ShowInGrid
    ''' setting.
    ''' </summary>
    <ShowInGrid>
    <SizeAttribute(35)> _
    <DisplayName("Číslo")>
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Cislo", _Cislo, value)
        End Set
    End Property

    Private _Nazov As String
    <ShowInGrid>
    <SizeAttribute(50)> _
    <DisplayName("Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    Private _Skupina As ProduktSkupina
    ''' <summary>
    ''' This is stored as a reference to a ProduktSkupina object, not a copy of its name. Nothing
    ''' means the card has no group.
    ''' </summary>
    Public Property Skupina As ProduktSkupina
        Get
            Return _Skupina
        End Get
        Set(value As ProduktSkupina)
            SetPropertyValue(Of ProduktSkupina)("Skupina", _Skupina, value)
        End Set
    End Property

    Private _Cena As Decimal
    ''' <summary>
    ''' The price is persisted but marked hidden in grid views.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Cena As Decimal
        Get
            Return _Cena
        End Get
        Set(value As Decimal)
            ' The generic type argument is inferred from the Decimal field here.
            SetPropertyValue("Cena", _Cena, value)
        End Set
    End Property

    Private _Z_cmat As String
    ''' <summary>
    '''   jednotka
    ''' </summary>
    <SizeAttribute(8)> _
    Public Property Z_cmat As String
        Get
            Return _Z_cmat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Z_cmat", _Z_cmat, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Uses & so a Nothing part becomes empty text. Cislo "A12" and Nazov "Skrutka" give
            ' "A12, Skrutka". A missing Cislo gives ", Skrutka".
            Return Cislo & ", " & Nazov
        End Get
    End Property

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' The helper is created lazily once and then shared by all callers.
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
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
        Public ReadOnly Property Cislo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Cislo"))
            End Get
        End Property
        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property Skupina() As ProduktSkupina.FieldsClass
            Get
                ' The nested FieldsClass receives the path "Skupina", so Fields.Skupina.Nazov
                ' addresses the group's name through the reference.
                Return New ProduktSkupina.FieldsClass(GetNestedName("Skupina"))
            End Get
        End Property
        Public ReadOnly Property Cena() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Cena"))
            End Get
        End Property
        Public ReadOnly Property Z_cmat() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Z_cmat"))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                ' LogString is computed, not a stored column, so criteria built on this operand
                ' depend on how the query is evaluated.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class
    Shared _fields As FieldsClass
#End Region


End Class
End Namespace
