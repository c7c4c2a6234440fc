' Holds one persisted record of plain values with no logic beyond storing them: getters return
' backing fields and setters route each new value through SetPropertyValue. It is the smallest of
' the four sibling records, keeping the two Long numbers, type code strings, DateTime, TypVydaja
' and the same five Decimal values as tRekapitulaciaDokladVE, without Organizacia, Icdph, Ico, Id
' or VS. Construction needs a UnitOfWorkEcoSun session, and the period string can be given at
' construction or later through Obdobie.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.Ucto)>
Public Class tRekapitulaciaDokladVI
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' Passes the session to the base; numbers start at 0 and strings at Nothing.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Obdobie goes through its setter after base construction, the same as a later assignment.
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
            ' The "Cislo" literal must match the property name so the reported change names the
            ' right member.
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

    ''' <summary>
    ''' Datum keeps the DateTime exactly as passed, time of day included.
    ''' </summary>
    Private _datum As DateTime
    Public Property Datum() As DateTime
        Get
            Return _datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    Private _typVydaja As MovementType
    Public Property TypVydaja() As MovementType
        Get
            Return _typVydaja
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("TypVydaja", _typVydaja, value)
        End Set
    End Property

    ''' <summary>
    ''' Each Decimal here is set on its own: assigning VPredajnejCene 80 and VPriemernejCene 60 does
    ''' not put 20 into Marza or change Trzba.
    ''' </summary>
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

    Private _vPredajnejCeneSDph As Decimal
    Public Property VPredajnejCeneSDph() As Decimal
        Get
            Return _vPredajnejCeneSDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCeneSDph", _vPredajnejCeneSDph, value)
        End Set
    End Property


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

    ''' <summary>
    ''' Stored without a range check; any Integer value is kept.
    ''' </summary>
    Private _sposobZotriedenia As Integer
    Public Property SposobZotriedenia() As Integer
        Get
            Return _sposobZotriedenia
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("SposobZotriedenia", _sposobZotriedenia, value)
        End Set
    End Property

    ''' <summary>
    ''' HS is a plain string with no Size attribute or validation here.
    ''' </summary>
    Private _hs As String
    Public Property HS() As String
        Get
            Return _hs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HS", _hs, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Returns an empty string for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
