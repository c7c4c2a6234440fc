' Holds one in-memory row of BJ scan data for a machine, shift, model and code, with good and NG
' counts and loss time. The class is NonPersistent, so callers build and fill instances, and each
' setter goes through SetPropertyValue for change notification. DefectRate and Efficiency are
' computed on read. Efficiency relies on Uptime being the constant 480, so every row is measured
' against the same fixed uptime.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny), NazovTabulky("Pohľad na BJ sken", "Pohľady na BJ skeny")>
<NonPersistent>
Public Class tBjScanViewData
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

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
    ''' Shift is an integer here, whereas tBjScanSumarnyView stores it as a string.
    ''' </summary>
    Private _Shift As Integer
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Shift", "Shift")>
    Public Property Shift() As Integer
        Get
            Return _Shift
        End Get
        Set(ByVal value As Integer)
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
    ''' NG share of all pieces, which returns 0 when Good + NG is 0. Example: Good 198 and NG 2 give
    ''' 2 / 200 = 0.01.
    ''' </summary>
    <NonPersistent>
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
    ''' Fixed at 480 regardless of the row's data. Efficiency divides by this value, which is why it
    ''' needs no zero check.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Uptime", "Uptime")>
    Public ReadOnly Property Uptime() As Integer
        Get
            Return 480
        End Get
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
    ''' Example: LossTime 60 gives 1 - 60 / 480 = 0.875, and LossTime 0 gives 1. A LossTime above
    ''' 480 makes the result negative.
    ''' </summary>
    <DXDisplayName(GetType(tBjScanViewData), "EcoSunDataRes", "Efficiency", "Efficiency")>
    Public ReadOnly Property Efficiency() As Decimal
        Get
            Return 1 - (LossTime / Uptime)
        End Get
    End Property

    ''' <summary>
    ''' Returns no log text for these rows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
