' Stores one persisted record and performs no calculation: every property is a backing field whose
' getter returns it and whose setter passes that field by reference, with the new value, to
' SetPropertyValue. A caller creates the object on a UnitOfWorkEcoSun session, optionally
' supplying a period string through the second constructor, and then assigns the remaining
' properties. Because no setter reads another field, those assignments can happen in any order.
' The record carries two Long numbers, several strings, a DateTime, a MovementType, four Decimal
' amounts and an Integer.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' Tags the class with eAplikaciaTyp.Ucto; nothing inside the class reads this tag.
''' </summary>
<Aplikacia(eAplikaciaTyp.Ucto)>
Public Class tRekapitulaciaDokladPE
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' Passes the session to the base constructor; every field then keeps its type default, so
    ''' numbers are 0 and strings Nothing until assigned.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Obdobie is assigned after MyBase.New has run, so it goes through the property setter and
    ''' SetPropertyValue exactly like any later assignment.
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
            ' The name string must stay identical to the property name; XPO reports the change
            ' under this name, so renaming the property without updating it makes change
            ' notifications refer to a member that no longer exists.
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

    Private _vS As String
    ''' <summary>
    ''' Size(50) gives VS a 50-character string column in the XPO mapping; GroupField("Čísla") is
    ''' only declared here and is not used by this class.
    ''' </summary>
    <Size(50), GroupField("Čísla")>
    Public Property VS() As String
        Get
            Return _vS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VS", _vS, value)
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
    ''' Icdph, Ico and Id are stored exactly as given: no setter checks format or length, so
    ''' Nothing, an empty string or any text is accepted.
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
    ''' TypPrijmu is set independently of the amounts below; nothing derives it from them or them
    ''' from it.
    ''' </summary>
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
    ''' The four amounts are independent: setting PrijemBezDph to 100 and PrijemDph to 20 leaves
    ''' ObstaravacieNaklady and PrijemNaSklad at whatever they held, since no setter adds or
    ''' recomputes anything.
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
    ''' No range check applies, so any Integer, negative included, is kept.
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
    ''' Returns a constant empty string regardless of the record's field values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
