' Defines an in-memory row for BJ scan summary grids: each instance carries a row kind, machine,
' shift, model and code, together with good and NG counts, uptime and loss time. The class is
' NonPersistent, so calling code builds and fills instances rather than loading them from a table.
' Every setter goes through SetPropertyValue, so XPO raises change notifications for bound views.
' DefectRate and Efficiency are derived from the stored values on each read, so they always match
' the values set last. Typ lets one list mix detail rows with subtotal, total and other row kinds.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny), NazovTabulky("Oddelenie BJ sken", "Oddelenia na BJ skeny")>
<NonPersistent>
Public Class tBjScanSumarnyView
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Row kind, which tells detail rows from summary and other rows in the same list. It defaults
    ''' to Data (0) because an unset enum field is zero.
    ''' </summary>
    Private _Typ As eTypRiadku
    <DXDisplayName(GetType(tBjScanSumarnyView), "EcoSunDataRes", "Typ", "Typ riadku")>
    Public Property Typ() As eTypRiadku
        Get
            Return _Typ
        End Get
        Set(ByVal value As eTypRiadku)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Each value is pinned explicitly, so the numeric code of a kind stays the same if members are
    ''' reordered or added.
    ''' </summary>
    Public Enum eTypRiadku
        Data = 0
        SumarStroj = 1
        SumarCelkom = 2
        ' s18b: row kinds the department overviews (002 BjPrehladOddelenie, BjPrehladOddelenieKrabice) colour
        ParetoOmitnute = 3
        Objednavka = 4
        Model = 5
    End Enum

    Private _Mch As String
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Mch", "Mch")>
    Public Property Mch() As String
        Get
            Return _Mch
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Mch", _Mch, value)
        End Set
    End Property

    ''' <summary>
    ''' Shift is held as text here, while tBjScanViewData stores it as an integer, so values copied
    ''' between the two must be converted.
    ''' </summary>
    Private _Shift As String
    <DXDisplayName(GetType(tBjScanSumarnyView), "EcoSunDataRes", "Shift", "Shift")>
    Public Property Shift() As String
        Get
            Return _Shift
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Shift", _Shift, value)
        End Set
    End Property

    Private _Model As String
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Model", "Model")>
    Public Property Model() As String
        Get
            Return _Model
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Model", _Model, value)
        End Set
    End Property

    Private _Code As String
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Code", "Code")>
    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Code", _Code, value)
        End Set
    End Property

    Private _Good As Integer
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Good", "Good")>
    Public Property Good() As Integer
        Get
            Return _Good
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Good", _Good, value)
        End Set
    End Property

    Private _NG As Integer
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "NG", "NG")>
    Public Property NG() As Integer
        Get
            Return _NG
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("NG", _NG, value)
        End Set
    End Property

    ''' <summary>
    ''' Share of NG among all scanned pieces, computed on every read. A zero total returns 0 instead
    ''' of dividing by zero. VB's / gives a floating result, so integer counts are not truncated.
    ''' Example: Good 95 and NG 5 give 5 / 100 = 0.05.
    ''' </summary>
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "DefectRate", "DefectRate")>
    Public ReadOnly Property DefectRate() As Decimal
        Get
            If Good + NG = 0 Then
                Return 0
            End If
            Return NG / (Good + NG)
        End Get
    End Property

    ''' <summary>
    ''' Uptime can be set here, unlike the fixed value in tBjScanViewData, so each row can carry its
    ''' own uptime.
    ''' </summary>
    Private _Uptime As Integer
    <DXDisplayName(GetType(tBjScanSumarnyView), "EcoSunDataRes", "Uptime", "Uptime")>
    Public Property Uptime() As Integer
        Get
            Return _Uptime
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Uptime", _Uptime, value)
        End Set
    End Property

    Private _LossTime As Integer
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "LossTime", "LossTime")>
    Public Property LossTime() As Integer
        Get
            Return _LossTime
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("LossTime", _LossTime, value)
        End Set
    End Property

    ''' <summary>
    ''' One minus the fraction of uptime that was lost. A zero Uptime returns 1. Example: Uptime 480
    ''' and LossTime 48 give 1 - 0.1 = 0.9. Nothing clamps the result, so a LossTime above Uptime
    ''' yields a negative value.
    ''' </summary>
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Efficiency", "Efficiency")>
    Public ReadOnly Property Efficiency() As Decimal
        Get
            If Uptime = 0 Then
                Return 1
            End If
            Return 1 - (LossTime / Uptime)
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, so these rows add no text wherever LogString is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
