' Defines a persistent link row that attaches one Zariadenie, held in Produkt, to an Uloha through
' the "Uloha-ProduktZoznam" association, so a task can list its devices as these rows. LogString
' reads through to the device's CelyNazov. FieldsClass returns the related classes' FieldsClass
' objects, so criteria can follow both references.
Imports DevExpress.Xpo
Namespace CRM
Public Class ProduktZoznam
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

    Private _uloha As Uloha
    ''' <summary>
    ''' XPO pairs this reference with the collection declared under the same association name.
    ''' Assigning a task through this setter lets XPO update that collection.
    ''' </summary>
    <AssociationAttribute("Uloha-ProduktZoznam"), ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Uloha As Uloha
        Get
            Return _uloha
        End Get
        Set(value As Uloha)
            SetPropertyValue(Of Uloha)("Uloha", _uloha, value)
        End Set
    End Property

    Private _produkt As Zariadenie
    ''' <summary>
    ''' A plain reference with no association attribute, so Zariadenie gets no back-collection of
    ''' these rows. The UI label is "Zariadenie" rather than the property name.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("Zariadenie"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Produkt As Zariadenie
        Get
            Return _produkt
        End Get
        Set(value As Zariadenie)
            SetPropertyValue(Of Zariadenie)("Produkt", _produkt, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Reads straight through Produkt, so a row without a device throws
            ' NullReferenceException whenever its log text is requested. Set Produkt before
            ' anything logs the row.
            Return Produkt.CelyNazov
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

        Public ReadOnly Property Uloha As Uloha.FieldsClass
            Get
                ' Each call returns a new nested FieldsClass seeded with "Uloha", whose members
                ' produce paths prefixed with "Uloha.". Produkt below does the same with
                ' "Produkt.".
                Return New Uloha.FieldsClass(GetNestedName("Uloha"))
            End Get
        End Property

        Public ReadOnly Property Produkt As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("Produkt"))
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
