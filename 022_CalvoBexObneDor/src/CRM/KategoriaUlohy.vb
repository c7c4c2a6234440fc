' Defines a persistent XPO class for a named category that owns a collection of PodKategoriaUlohy
' subcategories through the "KategoriaUlohy-PodKategoria" association. Each setter goes through
' SetPropertyValue, so the session sees the change and marks the object modified. The nested
' FieldsClass is reached through the shared Fields property and builds OperandProperty paths for
' criteria. Other classes' FieldsClass members can return it to walk into a category.
Imports DevExpress.Xpo
Namespace CRM
Public Class KategoriaUlohy
    Inherits XPObjectObneDor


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

    Private _Nazov As String
    <SizeAttribute(30), DevExpress.Xpo.DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the subcategories part of this object, so XPO deletes them together with
    ''' the category. The association name must match the one on PodKategoriaUlohy.KategoriaUlohy,
    ''' or XPO cannot pair the two ends.
    ''' </summary>
    <AggregatedAttribute, AssociationAttribute("KategoriaUlohy-PodKategoria", GetType(PodKategoriaUlohy)), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property PodKategoria() As XPCollectionSun
        Get
            Return CType(GetCollection("PodKategoria"), XPCollectionSun)
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            ' The name doubles as the log text, so it is Nothing until Nazov is set.
            Return Nazov
        End Get
    End Property

    Private Shared _fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Creates the root FieldsClass on first use and reuses it afterwards. There is no
            ' lock, so concurrent first calls may build separate instances, and the last one
            ' assigned is kept.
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

        Public ReadOnly Property PodKategoria As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PodKategoria"))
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
