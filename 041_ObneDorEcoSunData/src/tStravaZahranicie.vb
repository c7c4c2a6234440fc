' Holds a foreign meal-allowance rate row with validity date, country, currency and amount, all
' tracked through SetPropertyValue in the owning UnitOfWorkEcoSun. RokMesiac is a persistent alias
' that XPO can use in queries and that the instance evaluates on demand into a year-and-month
' number. LogString shows only the date and amount. The shared Fields object supplies criteria
' operands, including nested field classes for the country and currency references.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Stravné v zahraničí", "Stravné v zahraničí"),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tStravaZahranicie
    Inherits XpoEcoSun


    ''' <summary>
    ''' Shared, non-persisted form type slots; nothing in this file assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _stravneZahrDatumOd As Date

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(StravneZahrDatumOd), "Platnosť stravného")>
    Public Property StravneZahrDatumOd As Date
        Get
            Return _stravneZahrDatumOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(StravneZahrDatumOd), _stravneZahrDatumOd, value)
        End Set
    End Property

    <PersistentAlias("ToStr(GetYear(StravneZahrDatumOd))+Padleft(ToStr(GetMonth(StravneZahrDatumOd)),2,'0')"),
     ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(RokMesiac), "Rok a mesiac")
    >
    Public ReadOnly Property RokMesiac() As Integer
        Get
            ' EvaluateAlias runs the alias expression on this object, and the literal must match
            ' the property carrying the PersistentAlias. The year text is followed by the month
            ' left-padded to two digits: month 3 gives "03" and month 11 gives "11". CInt then
            ' turns the joined text into a six-digit number for four-digit years. An unassigned
            ' date (year 1, month 1) yields "101", which becomes 101.
            Return CInt(EvaluateAlias("RokMesiac"))
        End Get
    End Property

    Private _stravneStat As tStat

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(StravneStat), "Štát")>
    Public Property StravneStat As tStat
        Get
            Return _stravneStat
        End Get
        Set(ByVal value As tStat)
            ' Country is kept as an object reference. The setter accepts Nothing and does not
            ' check it against StravneMena.
            SetPropertyValue(NameOf(StravneStat), _stravneStat, value)
        End Set
    End Property

    Private _stravneMena As tMena

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(StravneMena), "Mena")>
    Public Property StravneMena As tMena
        Get
            Return _stravneMena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue(NameOf(StravneMena), _stravneMena, value)
        End Set
    End Property

    Private _stravneZahrVyska As Decimal

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(StravneZahrVyska), "Čiastka stravného")>
    Public Property StravneZahrVyska As Decimal
        Get
            Return _stravneZahrVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(StravneZahrVyska), _stravneZahrVyska, value)
        End Set
    End Property


    <DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Country and currency are left out. The date and amount use current-culture ToString,
            ' so their format depends on the locale.
            Return StravneZahrDatumOd.ToString & " " & StravneZahrVyska.ToString
        End Get
    End Property


    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first read and reused afterwards.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' FieldsClass offers no constant or operand getter for RokMesiac, StravneStat or
        ''' StravneMena as plain operands; the references are reached through the nested getters
        ''' below.
        ''' </summary>
        Public Const StravneZahrDatumOdFieldName = "StravneZahrDatumOd"

        Public Const StravneZahrVyskaFieldName = "StravneZahrVyska"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property StravneZahrDatumOd() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravneZahrDatumOdFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tStat.FieldsClass, so members of the referenced country can be addressed. The
        ''' currency getter below offers only the base XPObjectBase.FieldsClass.
        ''' </summary>
        Public ReadOnly Property StravneStat As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName("StravneStat"))
            End Get
        End Property

        Public ReadOnly Property StravneMena As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("StravneMena"))
            End Get
        End Property

        Public ReadOnly Property StravneZahrVyska() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravneZahrVyskaFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
