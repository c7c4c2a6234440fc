' Lookup record holding a TypSkolenia text, a LehotaSkolenia integer and a row-order value
' supplied through the iPoradie interface. Code written against iPoradie can read or set
' iPoradieRiadku without knowing this type. The shared Fields instance and its FieldsClass build
' criteria operands from constant names.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(17), NazovTabulky("Typ školenia", "Typy školení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tTypSkolenia
    Inherits XpoEcoSun
    Implements iPoradie

    <NonPersistent> Public Shared EditForm As System.Type

    <NonPersistent> Public Shared GridForm As System.Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed asks XPO to create a database index on this column, which helps queries that sort by
    ''' row order, and GroupField places it under Systémové polia. Because the value is a Decimal, a
    ''' row can take a value such as 1.5 between rows 1 and 2.
    ''' </summary>
    <Indexed, DXDisplayName(GetType(tTypSkolenia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Dim _typSkolenia As String
    ''' <summary>
    ''' Size(25) caps the text; nothing here trims it or rejects an empty value.
    ''' </summary>
    <Persistent, Size(25), ShowInGrid(), DXDisplayName(GetType(tTypSkolenia), "EcoSunDataRes", "TypSkolenia", "Typ školenia")>
    Public Property TypSkolenia As String
        Get
            Return _typSkolenia
        End Get
        Set(value As String)
            SetPropertyValue("TypSkolenia", _typSkolenia, value)
        End Set
    End Property

    Dim _lehotaSkolenia As Integer
    ''' <summary>
    ''' This class applies no range check, so zero or negative numbers are stored as given.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tTypSkolenia), "EcoSunDataRes", "LehotaSkolenia", "Lehota školenia")>
    Public Property LehotaSkolenia As Integer
        Get
            Return _lehotaSkolenia
        End Get
        Set(value As Integer)
            SetPropertyValue("LehotaSkolenia", _lehotaSkolenia, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Built once on first read, then the same shared instance is returned to every caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const TypSkoleniaFieldName = "TypSkolenia"
        Public Const LehotaSkoleniaFieldName = "LehotaSkolenia"
        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypSkolenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property LehotaSkolenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LehotaSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
