' Holds one persistent record with a name text and a row-order number, tied to the session given
' to its constructor. Both setters go through SetPropertyValue so the session tracks changes, and
' the name is also the log text. The shadowing Fields property returns a new FieldsClass on every
' read. That class supplies a criteria operand only for Nazov.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
NazovTabulky("Kategória osoby 3", "Kategórie osoby 3"), _
Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tKategoriaOsoby3
    Inherits Data.XpoEcoSun

    Implements iPoradie

    ''' <summary>
    ''' Decimal allows an order value such as 2.5 between rows 2 and 3.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    Private _Nazov As String

    ''' <summary>
    ''' Indexed asks XPO for a database index on the order column.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaOsoby3), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
     GroupField("Systémové polia"), _
     Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' Raises the change notification under the name PoradieRiadku passed here.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Skryte), _
     Size(50), _
     DXDisplayName(GetType(tKategoriaOsoby3), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tKategoriaOsoby3), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing until Nazov is assigned.
            Return Me.Nazov
        End Get
    End Property


    ' Field names for criteria, for the members the callers read through Fields.
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' Nothing is cached, so every read allocates a fresh FieldsClass.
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
