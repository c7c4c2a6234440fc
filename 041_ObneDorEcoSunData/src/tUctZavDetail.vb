' Persistent computed amount for one line of an accounting closure. Each record belongs to a
' tUctZavRiadok through "UctZavVykazRiadok-Detaily" and points to the tUctZavDefiniciaDetail it
' relates to. It stores the amount, its rounded form, corrections with their rounded form, and
' several further Decimal figures. RozdielCiastkaZaok and Brutto are derived on read rather than
' stored. RozdielCiastkaZaok needs the owning row and its Vykaz to be reachable.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Detail účt.závierky", "Detaily účt.závierky")>
Public Class tUctZavDetail
    Inherits XpoEcoSunRocna

    Private _Riadok As tUctZavRiadok
    Private _Definicia As tUctZavDefiniciaDetail
    Private _ciastka As Decimal
    Private _ciastkaZaok As Decimal
    Private _ciastkaZHlKnihy As Decimal
    Private _obrat As Decimal
    Private _korekcia As Decimal
    Private _korekciaZaok As Decimal
    Private _minRok As Decimal
    Private _minRokZaok As Decimal
    Private _plan As Decimal
    Private _suma1 As Decimal

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' Assigning a row also places this detail in the collection on the other end of the
    ''' association, since XPO keeps both sides in step.
    ''' </summary>
    <Association("UctZavVykazRiadok-Detaily")>
    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Riadok", "Riadok")>
    Public Property Riadok() As tUctZavRiadok
        Get
            Return _Riadok
        End Get
        Set(ByVal value As tUctZavRiadok)
            SetPropertyValue(Of tUctZavRiadok)("Riadok", _Riadok, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain reference with no Association, so the definition detail keeps no
    ''' back-collection of the amounts linked to it.
    ''' </summary>
    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia() As tUctZavDefiniciaDetail
        Get
            Return _Definicia
        End Get
        Set(ByVal value As tUctZavDefiniciaDetail)
            SetPropertyValue(Of tUctZavDefiniciaDetail)("Definicia", _Definicia, value)
        End Set
    End Property

    ''' <summary>
    ''' Ciastka and CiastkaZaok are separate stored values, and this class never derives one from
    ''' the other. RozdielCiastkaZaok exposes the gap between them.
    ''' </summary>
    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka() As Decimal
        Get
            Return _ciastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Ciastka", _ciastka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "CiastkaZaok", "Čiastka zaok.")>
    Public Property CiastkaZaok() As Decimal
        Get
            Return _ciastkaZaok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CiastkaZaok", _ciastkaZaok, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only and not stored; it is recomputed from the current values on every read.
    ''' </summary>
    Public ReadOnly Property RozdielCiastkaZaok As Decimal
        Get
            ' Ciastka is rounded with Riadok.Vykaz.dm as the digits argument, then CiastkaZaok is
            ' subtracted. With dm 2, Ciastka 1234.567 becomes 1234.57, and a CiastkaZaok of 1235
            ' gives -0.43. Decimal Math.Round sends halves to the even digit, so 0.125 becomes
            ' 0.12. Riadok must be set, or this throws a NullReferenceException.
            Return Decimal.Subtract(Math.Round(Ciastka, Riadok.Vykaz.dm), CiastkaZaok)
        End Get
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "CiastkaZHlKnihy", "Čiastka z HK")>
    Public Property CiastkaZHlKnihy() As Decimal
        Get
            Return _ciastkaZHlKnihy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CiastkaZHlKnihy", _ciastkaZHlKnihy, value)
        End Set
    End Property

    Public Property Obrat() As Decimal
        Get
            Return _obrat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Obrat", _obrat, value)
        End Set
    End Property

    ''' <summary>
    ''' An alias of Ciastka, so Brutto always reads the same value and can also be used in criteria.
    ''' </summary>
    <PersistentAlias("Ciastka")>
    Public ReadOnly Property Brutto As Decimal
        Get
            Return CType(EvaluateAlias("Brutto"), Decimal)
        End Get
    End Property

    Public Property Korekcia() As Decimal
        Get
            Return _korekcia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Korekcia", _korekcia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "KorekciaZaok", "Korekcia zaok.")>
    Public Property KorekciaZaok() As Decimal
        Get
            Return _korekciaZaok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaZaok", _korekciaZaok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "MinRok", "Min.rok")>
    Public Property MinRok() As Decimal
        Get
            Return _minRok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MinRok", _minRok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "MinRokZaok", "Min.rok zaok.")>
    Public Property MinRokZaok() As Decimal
        Get
            Return _minRokZaok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MinRokZaok", _minRokZaok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Plan", "Plán")>
    Public Property Plan() As Decimal
        Get
            Return _plan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Plan", _plan, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Suma1", "Suma 1")>
    Public Property Suma1() As Decimal
        Get
            Return _suma1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Suma1", _suma1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional operator returns Nothing instead of throwing when no definition
            ' detail is set.
            Return Definicia?.Popis
        End Get
    End Property
End Class
