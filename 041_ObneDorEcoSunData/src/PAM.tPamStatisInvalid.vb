' Stores one persistent record per year and employee for statistics on employees with an
' invalidity. Each record holds an identifier and its type, an SK ISCO-08 occupation code, the
' employment and invalidity date ranges and a percentage decline. Every property keeps its value
' in a private backing field and writes it through XPO's SetPropertyValue, which assigns the field
' and raises the change notification the session uses to track edits for commit. The class adds no
' validation, defaults or save logic of its own. Its log text is always empty.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("StatisInvalid", "StatisInvalid"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), AplikaciaAttribute(eAplikaciaTyp.Pam)>
Public Class tPamStatisInvalid
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared type slots excluded from persistence; nothing in this class assigns them, so they
    ''' stay Nothing unless set from outside.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The unit of work passed here owns the object and decides when its changes are committed.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Database"
    ''' <summary>
    ''' Year the record belongs to; no range check is made, so an unset record keeps 0.
    ''' </summary>
    Private _zarok As Integer
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "ZaRok", "Za rok")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property ZaRok As Integer
        Get
            Return _zarok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ZaRok", _zarok, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to the employee master record; it may be Nothing, because the class never requires
    ''' it.
    ''' </summary>
    Private _zamestnanec As tPamKmen
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Says how Identifikator is to be read; the class never checks that the two values fit each
    ''' other.
    ''' </summary>
    Private _typIdentifikator As enumTypIdentifikator
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "TypIdentifikator", "Typ identifikátora")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property TypIdentifikator As enumTypIdentifikator
        Get
            Return _typIdentifikator
        End Get
        Set(value As enumTypIdentifikator)
            SetPropertyValue(Of enumTypIdentifikator)("TypIdentifikator", _typIdentifikator, value)
        End Set
    End Property

    ''' <summary>
    ''' The column is sized to 100 characters, but the setter neither trims nor checks length, so
    ''' longer input reaches the database unchanged.
    ''' </summary>
    Private _identifikator As String
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "Identifikator", "Identifikátor")>
    <ShowInGridAttribute(InGrid.InGrid)>
    <Size(100)>
    Public Property Identifikator As String
        Get
            Return _identifikator
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Identifikator", _identifikator, value)
        End Set
    End Property

    Private _kodSkIsco As tSKISCO08
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "KodSkIsco", "SK ISCO-08")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property KodSkIsco As tSKISCO08
        Get
            Return _kodSkIsco
        End Get
        Set(value As tSKISCO08)
            SetPropertyValue(Of tSKISCO08)("KodSkIsco", _kodSkIsco, value)
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Date: an unset start or end keeps the default Date value rather than Nothing,
    ''' and nothing checks that the start precedes the end.
    ''' </summary>
    Private _pracPomerOd As Date
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "PracPomerOd", "Pracovný pomer OD")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property PracPomerOd As Date
        Get
            Return _pracPomerOd
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PracPomerOd", _pracPomerOd, value)
        End Set
    End Property

    Private _pracPomerDo As Date
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "PracPomerDo", "Pracovný pomer DO")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property PracPomerDo As Date
        Get
            Return _pracPomerDo
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PracPomerDo", _pracPomerDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Same storage rules as the employment range: both ends default to the Date default and are
    ''' not checked against each other or against ZaRok.
    ''' </summary>
    Private _invaliditaOd As Date
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "InvaliditaOd", "Invalidita OD")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property InvaliditaOd As Date
        Get
            Return _invaliditaOd
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("InvaliditaOd", _invaliditaOd, value)
        End Set
    End Property

    Private _invaliditaDo As Date
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "InvaliditaDo", "Invalidita DO")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property InvaliditaDo As Date
        Get
            Return _invaliditaDo
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("InvaliditaDo", _invaliditaDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Whole-number percentage with no bounds check, so values below 0 or above 100 are stored as
    ''' given.
    ''' </summary>
    Private _mieraPoklesu As Integer
    <DXDisplayName(GetType(tPamNepritomnost), "EcoSunDataRes", "MieraPoklesu", "Miera poklesu v %")>
    <ShowInGridAttribute(InGrid.InGrid)>
    Public Property MieraPoklesu As Integer
        Get
            Return _mieraPoklesu
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MieraPoklesu", _mieraPoklesu, value)
        End Set
    End Property

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Returns an empty string, so this record contributes no identifying text wherever LogString
    ''' is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

End Class
