' Written from its callers (tCisDefSkoleniaDruh, tDruhSkoleniaOsoba, tSkolenieOpakovane.NahradSkolenia,
' tNahradeniaSkoleni with its association "Parent-Child", DatoveFunkcieVTZ.4 and KonverziaV171 that create
' "Základné školenie"/"Opakované školenie", 014's Excel import and 035's training-kind grid): the kind of a
' VTZ training. A kind may be marked to state no next-training date, and lists the kinds it replaces.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Druh školenia VTZ", "Druhy školení VTZ"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhSkolenia
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _nazov As String
    Private _neuvadzatDatNaslSkol As Boolean
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(100), ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhSkolenia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Set for a kind after which no next training follows (e.g. the first, basic training): the next
    ''' training date of a person is then left empty.
    ''' </summary>
    <ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhSkolenia), "EcoSunDataRes", "NeuvadzatDatNaslSkol", "Neuvádzať dátum nasledujúceho školenia")>
    Public Property NeuvadzatDatNaslSkol As Boolean
        Get
            Return _neuvadzatDatNaslSkol
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NeuvadzatDatNaslSkol), _neuvadzatDatNaslSkol, value)
        End Set
    End Property

    ''' <summary>
    ''' The kinds this kind replaces; their records belong to this kind and go with it.
    ''' </summary>
    <Association("Parent-Child", GetType(tNahradeniaSkoleni)), Aggregated>
    <DXDisplayName(GetType(tDruhSkolenia), "EcoSunDataRes", "NahradeneSkolenia", "Nahradené školenia")>
    Public ReadOnly Property NahradeneSkolenia As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(NahradeneSkolenia)), XPCollectionSun)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property NeuvadzatDatNaslSkol As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NeuvadzatDatNaslSkol"))
            End Get
        End Property
        Public ReadOnly Property NahradeneSkolenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NahradeneSkolenia"))
            End Get
        End Property
    End Class
End Class
