' Persists one record of print options: mostly Boolean switches, plus a selection mode, a price
' level, a date, a Decimal markup, two Integer counts, a printer name of up to 100 characters, a
' file extension of up to 5 characters, a picture postfix reference and an optional tUzivatel.
' Every property writes through SetPropertyValue, so XPO tracks each change for saving. The
' constructor sets nothing, so a new record holds type defaults until DoplnPrednastaveneHodnoty
' fills in its starting values.
Imports System
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSunGenOl), NazovTabulky("Parametre Etikety", "Parametre Etikety"), ZachovatPriCisteniAttribute(eZachovat.Ano)> Public Class tParEtikety
    Inherits EcoSunPersistentBase

    Private _typVyberu As eTypVyberu
    Private _okamzityVyber As Boolean
    Private _PouzivatVybranuTlaciaren As Boolean
    Private _VybranaTlaciaren As String
    Private _ktoraCena As eCenoveHladiny
    Private _dajOkamzityStav As Boolean
    ''' <summary>
    ''' Nothing in this class limits the two counts, so zero or negative values are stored as given.
    ''' </summary>
    Private _pocetKusyNavyse As Integer
    Private _pocetPrazdnych As Integer
    Private _koncovkaObrazkuSuboru As String
    Private _postfixObrazku As tPostfixObrazky
    Private _tlacitObrazokKarty As Boolean
    Private _tlacitNulovuCenu As Boolean
    Private _cenaZaDatum As Date
    Private _cenaZaAktualnyDatum As Boolean
    Private _cenaSDph As Boolean
    ''' <summary>
    ''' Stored as given, with no range check in this class.
    ''' </summary>
    Private _prirazka As Decimal
    Private _DokladStavNaSklade As Boolean
    Private _tlacitEANzBalikov As Boolean
    Private _tlacitBezEANu As Boolean
    Private _tlacitMinCenu As Boolean
    Private _Uzivatel As tUzivatel
    Private _tlacZmeneneCeny As Boolean
    Private _tlacNezmeneneCeny As Boolean
    Private _zobrazTextEanuTakyAkyJeZapisany As Boolean

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' Does not call DoplnPrednastaveneHodnoty; callers creating a new record invoke it
        ' themselves if they want the starting values.
        MyBase.New(session)
    End Sub

    Public Property TypVyberu As eTypVyberu
        Get
            Return _typVyberu
        End Get
        Set(value As eTypVyberu)
            SetPropertyValue(Of eTypVyberu)("TypVyberu", _typVyberu, value)
        End Set
    End Property
    Public Property DokladStavNaSklade As Boolean
        Get
            Return _DokladStavNaSklade
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DokladStavNaSklade", _DokladStavNaSklade, value)
        End Set
    End Property
    Public Property TlacitEANzBalikov As Boolean
        Get
            Return _tlacitEANzBalikov
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacitEANzBalikov", _tlacitEANzBalikov, value)
        End Set
    End Property
    Public Property OkamzityVyber As Boolean
        Get
            Return _okamzityVyber
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("OkamzityVyber", _okamzityVyber, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(100) sets the database column to 100 characters, so longer printer names cannot be
    ''' stored in full.
    ''' </summary>
    <Size(100)> Public Property VybranaTlaciaren As String
        Get
            Return _VybranaTlaciaren
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VybranaTlaciaren", _VybranaTlaciaren, value)
        End Set
    End Property
    Public Property PouzivatVybranuTlaciaren As Boolean
        Get
            Return _PouzivatVybranuTlaciaren
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PouzivatVybranuTlaciaren", _PouzivatVybranuTlaciaren, value)
        End Set
    End Property
    Public Property CenaSDph As Boolean
        Get
            Return _cenaSDph
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CenaSDph", _cenaSDph, value)
        End Set
    End Property
    Public Property Prirazka As Decimal
        Get
            Return _prirazka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prirazka", _prirazka, value)
        End Set
    End Property
    Public Property CenaZaAktualnyDatum As Boolean
        Get
            Return _cenaZaAktualnyDatum
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CenaZaAktualnyDatum", _cenaZaAktualnyDatum, value)
        End Set
    End Property
    ''' <summary>
    ''' DoplnPrednastaveneHodnoty sets this from Now, so it includes the time of day and not only
    ''' the date.
    ''' </summary>
    Public Property CenaZaDatum As Date
        Get
            Return _cenaZaDatum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("CenaZaDatum", _cenaZaDatum, value)
        End Set
    End Property
    Public Property TlacitObrazokKarty As Boolean
        Get
            Return _tlacitObrazokKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacitObrazokKarty", _tlacitObrazokKarty, value)
        End Set
    End Property
    Public Property KtoraCena As eCenoveHladiny
        Get
            Return _ktoraCena
        End Get
        Set(value As eCenoveHladiny)
            SetPropertyValue(Of eCenoveHladiny)("KtoraCena", _ktoraCena, value)
        End Set
    End Property
    ''' <summary>
    ''' A public field that is not saved. Each instance starts at the enum's zero value and loses
    ''' any assigned value when reloaded.
    ''' </summary>
    <NonPersistent> Public OldCenovaHladina As eCenoveHladiny = 0
    Public Property TlacitNulovuCenu As Boolean
        Get
            Return _tlacitNulovuCenu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacitNulovuCenu", _tlacitNulovuCenu, value)
        End Set
    End Property
    Public Property PocetPrazdnych As Integer
        Get
            Return _pocetPrazdnych
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetPrazdnych", _pocetPrazdnych, value)
        End Set
    End Property
    Public Property PocetKusyNavyse As Integer
        Get
            Return _pocetKusyNavyse
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetKusyNavyse", _pocetKusyNavyse, value)
        End Set
    End Property
    Public Property DajOkamzityStav As Boolean
        Get
            Return _dajOkamzityStav
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DajOkamzityStav", _dajOkamzityStav, value)
        End Set
    End Property
    Public Property TlacitBezEANu As Boolean
        Get
            Return _tlacitBezEANu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacitBezEANu", _tlacitBezEANu, value)
        End Set
    End Property
    Public Property TlacitMinCenu As Boolean
        Get
            Return _tlacitMinCenu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacitMinCenu", _tlacitMinCenu, value)
        End Set
    End Property
    Public Property PostfixObrazku As tPostfixObrazky
        Get
            Return _postfixObrazku
        End Get
        Set(value As tPostfixObrazky)
            SetPropertyValue(Of tPostfixObrazky)("PostfixObrazku", _postfixObrazku, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(5) limits the column to five characters, which is enough for the default "jpg".
    ''' </summary>
    <Size(5)> Public Property KoncovkaObrazkuSuboru As String
        Get
            Return _koncovkaObrazkuSuboru
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KoncovkaObrazkuSuboru", _koncovkaObrazkuSuboru, value)
        End Set
    End Property

    ''' <summary>
    ''' Touches only nine properties, each through its setter so the changes are tracked. The
    ''' counts, markup, printer name, selection mode, user and remaining switches keep their current
    ''' values. CenaZaDatum gets the current date and time, while CenaZaAktualnyDatum is switched on
    ''' alongside it.
    ''' </summary>
    Public Sub DoplnPrednastaveneHodnoty()
        Me.KoncovkaObrazkuSuboru = "jpg"
        Me.KtoraCena = eCenoveHladiny.Porovnavacia
        Me.CenaZaAktualnyDatum = True
        Me.CenaZaDatum = Now
        Me.PouzivatVybranuTlaciaren = False
        Me.CenaSDph = True
        Me.OkamzityVyber = True
        Me.TlacitObrazokKarty = False
        Me.TlacitNulovuCenu = False
    End Sub

    ''' <summary>
    ''' Optional reference to a tUzivatel, persisted as a key. Nothing leaves the record tied to no
    ''' user.
    ''' </summary>
    Public Property Uzivatel As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Uzivatel", _Uzivatel, value)
        End Set
    End Property
    Public Property TlacZmeneneCeny As Boolean
        Get
            Return _tlacZmeneneCeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacZmeneneCeny", _tlacZmeneneCeny, value)
        End Set
    End Property
    Public Property TlacNezmeneneCeny As Boolean
        Get
            Return _tlacNezmeneneCeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TlacNezmeneneCeny", _tlacNezmeneneCeny, value)
        End Set
    End Property
    Public Property ZobrazTextEanuTakyAkyJeZapisany As Boolean
        Get
            Return _zobrazTextEanuTakyAkyJeZapisany
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZobrazTextEanuTakyAkyJeZapisany", _zobrazTextEanuTakyAkyJeZapisany, value)
        End Set
    End Property


#Region "LogActions"

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Records of this type contribute empty log text.
            Return String.Empty
        End Get
    End Property

#End Region

End Class
