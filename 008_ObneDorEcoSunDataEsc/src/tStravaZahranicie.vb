' Holds one code-list row for a foreign allowance: a validity date, references to a tStat and a
' tMena record, and an amount, all persisted by XPO in the session given to the constructor.
' Setters route through SetPropertyValue for change tracking. FieldsClass exposes criteria
' operands, including nested paths into the referenced records, through the lazily created shared
' Fields instance.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' Registered for the Esc application with identical singular and plural captions, and tagged as a
''' Ciselnik table.
''' </summary>
<Aplikacia(eAplikaciaTyp.Esc), NazovTabulky("Stravné v zahraničí", "Stravné v zahraničí"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tStravaZahranicie
    Inherits XpoEcoSun

#Region "EditForm, GridForm - typy formularov pre editaciu a zobrazenie"

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
#End Region

#Region "API Property"

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", "StravneZahrDatumOd", "Platnosť stravného")>
    Public Property StravneZahrDatumOd As Date
        Get
            Return _stravneZahrDatumOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("StravneZahrDatumOd", _stravneZahrDatumOd, value)
        End Set
    End Property
    Private _stravneZahrDatumOd As Date

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", "StravneStat", "Štát")>
    Public Property StravneStat As tStat
        Get
            Return _stravneStat
        End Get
        Set(ByVal value As tStat)
            ' The value is an object reference, so XPO stores a link to the tStat row rather than
            ' a copy. The assigned object has to come from the same session as this record.
            SetPropertyValue("StravneStat", _stravneStat, value)
        End Set
    End Property
    Private _stravneStat As tStat

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", "StravneMena", "Mena")>
    Public Property StravneMena As tMena
        Get
            Return _stravneMena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue("StravneMena", _stravneMena, value)
        End Set
    End Property
    Private _stravneMena As tMena

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", "StravneZahrVyska", "Čiastka stravného")>
    Public Property StravneZahrVyska As Decimal
        Get
            Return _stravneZahrVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("StravneZahrVyska", _stravneZahrVyska, value)
        End Set
    End Property
    Private _stravneZahrVyska As Decimal


    <DXDisplayName(GetType(tStravaZahranicie), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Only the date and the amount are logged, joined by a space in current-culture
            ' formats. Two rows that differ only in state or currency therefore log the same text.
            Return StravneZahrDatumOd.ToString + " " + StravneZahrVyska.ToString
        End Get
    End Property
#End Region

#Region "Konstruktor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Fields"
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()

        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property StravneZahrDatumOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravneZahrDatumOdFieldName))
            End Get
        End Property
        Public Const StravneZahrDatumOdFieldName As String = "StravneZahrDatumOd"

        Public ReadOnly Property StravneStat() As tStat.FieldsClass
            Get
                ' Returns tStat's own FieldsClass with the "StravneStat" prefix, so criteria can
                ' reach the state's members as "StravneStat.<member>".
                Return New tStat.FieldsClass(GetNestedName("StravneStat"))
            End Get
        End Property

        Public ReadOnly Property StravneMena() As XPObjectBase.FieldsClass
            Get
                ' Uses the base XPObjectBase.FieldsClass, so only base members are reachable under
                ' the "StravneMena" prefix.
                Return New XPObjectBase.FieldsClass(GetNestedName("StravneMena"))
            End Get
        End Property

        Public ReadOnly Property StravneZahrVyska() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravneZahrVyskaFieldName))
            End Get
        End Property
        Public Const StravneZahrVyskaFieldName As String = "StravneZahrVyska"

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"


    End Class
    ''' <summary>
    ''' Created on first access and then reused; its operands carry no prefix.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

#End Region


End Class
