' Holds one persistent record with a name text and a row-order number, plus a computed number read
' from the name. NazovCislo is declared as a persistent alias, so the same conversion can run
' inside queries and on a loaded object. The shadowing Fields property builds a new FieldsClass on
' every read, and that class offers only the Nazov operand.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
 NazovTabulky("Kategória aktivity", "Kategórie aktivity"), _
Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tKategoriaAktivity
    Inherits Data.XpoEcoSun

    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _Nazov As String

    <DXDisplayName(GetType(tKategoriaAktivity), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
     GroupField("Systémové polia"), _
     Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) caps the persisted column for this text at 30 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Skryte), _
     Size(30), _
     DXDisplayName(GetType(tKategoriaAktivity), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' With PersistentAlias, XPO puts ToInt(Nazov) into the query, so sorting on NazovCislo is
    ''' numeric. For example, Nazov "10" comes after "9", while as text it would come before "2".
    ''' </summary>
    <PersistentAlias("ToInt(Nazov)")> _
    Public ReadOnly Property NazovCislo As Integer
        Get
            ' EvaluateAlias computes the same expression for this object; if the result is
            ' Nothing, CInt turns it into 0.
            Return CInt(EvaluateAlias("NazovCislo"))
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tKategoriaAktivity), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property


    ' Field names for criteria, for the members the callers read through Fields.
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' Nothing is cached, so each read allocates a fresh FieldsClass.
            Return New FieldsClass()
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        ''' <summary>
        ''' The base parameterless constructor still runs implicitly.
        ''' </summary>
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
    End Class
End Class
