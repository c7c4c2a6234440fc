Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

' Members 003's payroll-item windows use (EditMzdovePolozky, EditOdchylkyPodlaCisla/Kodu, EditPracovnaFunkcia,
' HromadnaZmenaOdchylok) and the class written from callers lacked.
Partial Public Class tDefiniciaMzdovaPolozka

    ''' <summary>
    ''' Oids offered by the item pickers: one per Kod (the newest PlatnostOd); the windows fill it before binding.
    ''' </summary>
    Public Shared Zoznam As List(Of Guid)

    ''' <summary>Whether the item is one of those in Zoznam (all items while no list is set).</summary>
    <NonPersistent()>
    Public ReadOnly Property Filtrovat As Boolean
        Get
            Return Zoznam Is Nothing OrElse Zoznam.Contains(Oid)
        End Get
    End Property

    ''' <summary>Kod and Nazov, the text of the pickers.</summary>
    <PersistentAlias("Concat(Kod, ' ', Nazov)")>
    Public ReadOnly Property CelyNazov As String
        Get
            Return CStr(EvaluateAlias(NameOf(CelyNazov)))
        End Get
    End Property

    Private _poradie2 As Integer
    ''' <summary>Order of the item in the employee's payroll-item list.</summary>
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Poradie2", "Poradie v zozname")>
    Public Property Poradie2() As Integer
        Get
            Return _poradie2
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Poradie2), _poradie2, value)
        End Set
    End Property

    Private _jednotkaUdaj1 As String
    ''' <summary>Unit of Udaj1, shown as the caption of the first value of a deviation.</summary>
    <Size(20), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "JednotkaUdaj1", "Jednotka údaja 1")>
    Public Property JednotkaUdaj1() As String
        Get
            Return _jednotkaUdaj1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(JednotkaUdaj1), _jednotkaUdaj1, value)
        End Set
    End Property

    Private _jednotkaUdaj2 As String
    ''' <summary>Unit of Udaj2, shown as the caption of the second value of a deviation.</summary>
    <Size(20), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "JednotkaUdaj2", "Jednotka údaja 2")>
    Public Property JednotkaUdaj2() As String
        Get
            Return _jednotkaUdaj2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(JednotkaUdaj2), _jednotkaUdaj2, value)
        End Set
    End Property

    Partial Public Class FieldsClass
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property Viditelnost() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Viditelnost"))
            End Get
        End Property
        Public ReadOnly Property Poradie2() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Poradie2"))
            End Get
        End Property
        Public ReadOnly Property Filtrovat() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Filtrovat"))
            End Get
        End Property
        Public ReadOnly Property CelyNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CelyNazov"))
            End Get
        End Property
    End Class
End Class
