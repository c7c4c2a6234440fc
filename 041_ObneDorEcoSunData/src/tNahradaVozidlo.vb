' Maps a vehicle reimbursement record to XPO storage: a vehicle kind reference, a start date and
' an amount. Each is written through SetPropertyValue so the owning unit of work tracks changes.
' LogString joins the date and the amount into one line of text. The nested FieldsClass, reached
' through the shared Fields property, builds typed criteria operands for these members, so queries
' can name them without string literals.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Náhrada vozidla", "Náhrady vozidiel")>
Public Class tNahradaVozidlo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared per type rather than per record, so one assignment applies to every instance;
    ''' NonPersistent keeps XPO from mapping it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Takes the EcoSun unit of work that will track and save the new record.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tNahradaVozidlo), "EcoSunDataRes", "NahradaDruh", "Druh vozidla")>
    <ShowInGrid(InGrid.ZobrazInGrid)>
    Public Property NahradaDruh As tDruhVozidla
        Get
            Return _nahradaDruh
        End Get
        Set
            SetPropertyValue(NameOf(NahradaDruh), _nahradaDruh, Value)
        End Set
    End Property
    Private _nahradaDruh As tDruhVozidla


    <DXDisplayName(GetType(tNahradaVozidlo), "EcoSunDataRes", "NahradaPlatiOd", "Náhrada platí OD")>
    <ShowInGrid(InGrid.ZobrazInGrid)>
    Public Property NahradaPlatiOd As Date
        Get
            Return _nahradaPlatiOd
        End Get
        Set
            SetPropertyValue(NameOf(NahradaPlatiOd), _nahradaPlatiOd, Value)
        End Set
    End Property
    ''' <summary>
    ''' A new record that is never given a date holds Date's default, the minimum date.
    ''' </summary>
    Private _nahradaPlatiOd As Date

    <DXDisplayName(GetType(tNahradaVozidlo), "EcoSunDataRes", "NahradaVyska", "Výška náhrady")>
    <ShowInGrid(InGrid.ZobrazInGrid)>
    Public Property NahradaVyska As Decimal
        Get
            Return _nahradaVyska
        End Get
        Set
            SetPropertyValue(NameOf(NahradaVyska), _nahradaVyska, Value)
        End Set
    End Property
    Private _nahradaVyska As Decimal

    <DXDisplayName(GetType(tNahradaVozidlo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both values use the current culture's ToString format, so an amount of 12.5 may show
            ' as 12.5 or 12,5 depending on the machine, and the date varies the same way.
            Return Me.NahradaPlatiOd.ToString + " " + Me.NahradaVyska.ToString
        End Get
    End Property

#Region "FIELDS"
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is created on first access and reused for every later call.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property NahradaDruh As tDruhVozidla.FieldsClass
            Get
                ' Returns the referenced type's FieldsClass seeded with this member's nested name,
                ' so its operands build paths through NahradaDruh instead of from the root object.
                Return New tDruhVozidla.FieldsClass(GetNestedName(NameOf(NahradaDruh)))
            End Get
        End Property

        ''' <summary>
        ''' The constants give the same names where a compile-time string is needed and must stay
        ''' equal to the property names above.
        ''' </summary>
        Public Const NahradaPlatiOdFieldName As String = "NahradaPlatiOd"
        Public ReadOnly Property NahradaPlatiOd As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NahradaPlatiOdFieldName))
            End Get
        End Property

        Public Const NahradaVyskaFieldName As String = "NahradaVyska"
        Public ReadOnly Property NahradaVyska As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NahradaVyskaFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


    End Class
#End Region

End Class
