' Defines a persistent subcategory that carries a name and a reference to its owning
' KategoriaUlohy. It forms the single-object end of the association whose collection is
' KategoriaUlohy.PodKategoria. Assigning the parent through the setter lets XPO keep that
' collection in step. FieldsClass supplies criteria operands, and its KategoriaUlohy member hands
' back the parent's FieldsClass so a filter can reach category fields.
Imports DevExpress.Xpo
Namespace CRM
Public Class PodKategoriaUlohy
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

    Private _KategoriaUlohy As KategoriaUlohy
    <AssociationAttribute("KategoriaUlohy-PodKategoria", GetType(Organizacia))> _
    Public Property KategoriaUlohy As KategoriaUlohy
        Get
            Return _KategoriaUlohy
        End Get
        Set(value As KategoriaUlohy)
            ' Changing the parent here lets XPO take this object out of the old category's
            ' PodKategoria collection and add it to the new one's.
            SetPropertyValue(Of KategoriaUlohy)("KategoriaUlohy", _KategoriaUlohy, value)
        End Set
    End Property


    Private _Nazov As String
    <SizeAttribute(30), ShowInGrid(GlobalData.InGrid.Visible), DevExpress.Xpo.DisplayName("Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log text is the subcategory name alone, without the parent category's name.
            Return Nazov
        End Get
    End Property

    Private Shared _fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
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

        Public ReadOnly Property KategoriaUlohy As KategoriaUlohy.FieldsClass
            Get
                ' Seeds the parent's FieldsClass with this member's path, following XPO's
                ' FieldsClass pattern. So PodKategoriaUlohy.Fields.KategoriaUlohy.Nazov yields the
                ' criteria path "KategoriaUlohy.Nazov".
                Return New KategoriaUlohy.FieldsClass(GetNestedName("KategoriaUlohy"))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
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
