' Holds one persisted record of plain values whose setters all go through SetPropertyValue and
' whose getters return the backing field unchanged. It is created on a UnitOfWorkEcoSun session,
' optionally with a period string, and its properties are then filled in any order since none
' depends on another. In place of the TypPrijmu field and the four amounts of the PE and PI
' records it has TypVydaja and five Decimal values, and it carries VS, Icdph, Ico and Id but no
' DokladON or Sklad.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The Aplikacia attribute marks the class with eAplikaciaTyp.Ucto, the same tag as its sibling
''' records.
''' </summary>
<Aplikacia(eAplikaciaTyp.Ucto)>
Public Class tRekapitulaciaDokladVE
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' Hands the session to the base constructor; all fields start at their defaults until
    ''' assigned.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Sets Obdobie through its setter once the base object exists.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal lGroupedQuery As System.Linq.IQueryable, lObdobie As String)
        MyBase.New(session)
        Me.Obdobie = lObdobie
    End Sub

#Region "Properties"
    Private _cislo As Long
    Public Property Cislo() As Long
        Get
            Return _cislo
        End Get
        Set(ByVal value As Long)
            ' The literal "Cislo" has to match the property name, as XPO uses it to identify the
            ' changed member.
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property

    Private _cisloFa As Long
    Public Property CisloFa() As Long
        Get
            Return _cisloFa
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("CisloFa", _cisloFa, value)
        End Set
    End Property

    Private _organizacia As String
    Public Property Organizacia() As String
        Get
            Return _organizacia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Identifier strings are taken as passed, with no trimming, length check or format check.
    ''' </summary>
    Private _icdph As String
    Public Property Icdph() As String
        Get
            Return _icdph
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Icdph", _icdph, value)
        End Set
    End Property

    Private _ico As String
    Public Property Ico() As String
        Get
            Return _ico
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Ico", _ico, value)
        End Set
    End Property

    Private _id As String
    Public Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Id", _id, value)
        End Set
    End Property

    Private _typPohybuKod As String
    Public Property TypPohybuKod() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypPohybuKod", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    Public Property TypPohybuKodNazov() As String
        Get
            Return _typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypPohybuKodNazov", _typPohybuKodNazov, value)
        End Set
    End Property

    Private _datum As DateTime
    Public Property Datum() As DateTime
        Get
            Return _datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' TypVydaja is assigned independently; no setter derives it from the amounts or the other way
    ''' round.
    ''' </summary>
    Private _typVydaja As MovementType
    Public Property TypVydaja() As MovementType
        Get
            Return _typVydaja
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("TypVydaja", _typVydaja, value)
        End Set
    End Property

    Private _vPriemernejCene As Decimal
    Public Property VPriemernejCene() As Decimal
        Get
            Return _vPriemernejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPriemernejCene", _vPriemernejCene, value)
        End Set
    End Property

    Private _vPredajnejCene As Decimal
    Public Property VPredajnejCene() As Decimal
        Get
            Return _vPredajnejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCene", _vPredajnejCene, value)
        End Set
    End Property

    ''' <summary>
    ''' VPredajnejCeneSDph is kept separately from VPredajnejCene; nothing computes one from the
    ''' other.
    ''' </summary>
    Private _vPredajnejCeneSDph As Decimal
    Public Property VPredajnejCeneSDph() As Decimal
        Get
            Return _vPredajnejCeneSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCeneSDph", _vPredajnejCeneSDph, value)
        End Set
    End Property


    ''' <summary>
    ''' Trzba and Marza are stored, not computed: with Trzba at 150 and VPriemernejCene at 100,
    ''' Marza stays at 0 until the caller assigns 50 or any other value.
    ''' </summary>
    Private _trzba As Decimal
    Public Property Trzba() As Decimal
        Get
            Return _trzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Trzba", _trzba, value)
        End Set
    End Property

    Private _marza As Decimal
    Public Property Marza() As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Marza", _marza, value)
        End Set
    End Property

    Private _obdobie As String
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property

    Private _sposobZotriedenia As Integer
    Public Property SposobZotriedenia() As Integer
        Get
            Return _sposobZotriedenia
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("SposobZotriedenia", _sposobZotriedenia, value)
        End Set
    End Property

    Private _hs As String
    Public Property HS() As String
        Get
            Return _hs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HS", _hs, value)
        End Set
    End Property

    Private _VS As String
    ''' <summary>
    ''' Size(50) maps VS to a 50-character string column and GroupField("Čísla") is declared but not
    ''' read in this class; the backing field here is _VS, not _vS as in tRekapitulaciaDokladPE.
    ''' </summary>
    <Size(50), GroupField("Čísla")>
    Public Property VS() As String
        Get
            Return _VS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VS", _VS, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Always returns an empty string, independent of the record's values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
