' Keeps one persisted record of plain values with no derived members: each getter returns its
' backing field and each setter hands that field by reference, with the new value, to
' SetPropertyValue, which writes it. Objects are built on a UnitOfWorkEcoSun session, either bare
' or with a period string, and the rest of the properties are filled afterwards in any order.
' Compared with tRekapitulaciaDokladPE it has no VS, Icdph, Ico or Id, but keeps the same four
' Decimal amounts, MovementType field and trailing strings.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Ucto)>
Public Class tRekapitulaciaDokladPI
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' The base constructor receives the session; fields start at their type defaults, 0 for
    ''' numbers and Nothing for strings.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Obdobie is set only after base construction completes, so the assignment uses the normal
    ''' setter path through SetPropertyValue.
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
            ' Keep the "Cislo" literal matched to the property name when renaming, because it is
            ' the name under which the change is reported.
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
    ''' Datum stores the full DateTime value, time of day included; until assigned it holds
    ''' DateTime.MinValue.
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

    Private _typPrijmu As MovementType
    Public Property TypPrijmu() As MovementType
        Get
            Return _typPrijmu
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("TypPrijmu", _typPrijmu, value)
        End Set
    End Property

    ''' <summary>
    ''' No setter ties these amounts together: with PrijemBezDph at 250 and PrijemDph at 50, nothing
    ''' writes 300 anywhere, so any total must be set by the caller.
    ''' </summary>
    Private _prijemBezDph As Decimal
    Public Property PrijemBezDph() As Decimal
        Get
            Return _prijemBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemBezDph", _prijemBezDph, value)
        End Set
    End Property

    Private _prijemDph As Decimal
    Public Property PrijemDph() As Decimal
        Get
            Return _prijemDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemDph", _prijemDph, value)
        End Set
    End Property

    Private _obstaravacieNaklady As Decimal
    Public Property ObstaravacieNaklady() As Decimal
        Get
            Return _obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObstaravacieNaklady", _obstaravacieNaklady, value)
        End Set
    End Property

    Private _prijemNaSklad As Decimal
    Public Property PrijemNaSklad() As Decimal
        Get
            Return _prijemNaSklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemNaSklad", _prijemNaSklad, value)
        End Set
    End Property


    Private _dokladON As String
    Public Property DokladON() As String
        Get
            Return _dokladON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DokladON", _dokladON, value)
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
    ''' Any Integer is accepted without a range check.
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

    Private _hs As String
    Public Property HS() As String
        Get
            Return _hs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HS", _hs, value)
        End Set
    End Property

    ''' <summary>
    ''' Sklad, like the other strings in this class, has no Size attribute and no validation in its
    ''' setter.
    ''' </summary>
    Private _sklad As String
    Public Property Sklad() As String
        Get
            Return _sklad
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Sklad", _sklad, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Gives the same empty string for every instance, whatever its fields hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
