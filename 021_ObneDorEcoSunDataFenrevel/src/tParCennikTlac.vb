' Stores print parameters for a price list as a persisted XPO object: a user, selection type,
' price level, price date and two flags. DoplnPrednastaveneHodnoty fills an instance with default
' values; every value goes through its setter and SetPropertyValue, so the session records them as
' changes.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.fenrevel),
    NazovTabulkyAttribute("Parameter tlače cenníka", "Parametre tlače cenníkov"),
    ZachovatPriCisteni(eZachovat.vzdy)>
Public Class tParCennikTlac
    Inherits EcoSunPersistentBase

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _uzivatel As ObneDor.Fw.Data.tUzivatel
    Public Property Uzivatel As ObneDor.Fw.Data.tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _uzivatel, value)
        End Set
    End Property


    Dim _typVyberu As ObneDor.Fw.Data.eTypVyberu
    Public Property TypVyberu As ObneDor.Fw.Data.eTypVyberu
        Get
            Return _typVyberu
        End Get
        Set(ByVal value As ObneDor.Fw.Data.eTypVyberu)
            SetPropertyValue(NameOf(TypVyberu), _typVyberu, value)
        End Set
    End Property


    Dim _ktoraCena As eCenoveHladiny
    Public Property KtoraCena As eCenoveHladiny
        Get
            Return _ktoraCena
        End Get
        Set(ByVal value As eCenoveHladiny)
            SetPropertyValue(NameOf(KtoraCena), _ktoraCena, value)
        End Set
    End Property

    Dim _cenaZaDatum As Date
    Public Property CenaZaDatum As Date
        Get
            Return _cenaZaDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(CenaZaDatum), _cenaZaDatum, value)
        End Set
    End Property

    Dim _cenaSDph As Boolean
    Public Property CenaSDph As Boolean
        Get
            Return _cenaSDph
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(CenaSDph), _cenaSDph, value)
        End Set
    End Property

    ''' <summary>
    ''' CenaZaAktualnyDatum and CenaZaDatum are stored separately; no setter keeps them in step with
    ''' each other.
    ''' </summary>
    Dim _cenaZaAktualnyDatum As Boolean
    Public Property CenaZaAktualnyDatum As Boolean
        Get
            Return _cenaZaAktualnyDatum
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(CenaZaAktualnyDatum), _cenaZaAktualnyDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' Overwrites all six properties, so calling it on an edited record discards earlier choices.
    ''' Example: run at 14:35 on some day, CenaZaDatum becomes that day at 00:00, because Now.Date
    ''' drops the time part.
    ''' </summary>
    Public Sub DoplnPrednastaveneHodnoty(pUzivatel As ObneDor.Fw.Data.tUzivatel)
        Uzivatel = pUzivatel
        ' Defaults: selection by kriterium and price level Cena_1.
        TypVyberu = ObneDor.Fw.Data.eTypVyberu.kriterium
        KtoraCena = eCenoveHladiny.Cena_1
        CenaSDph = True
        CenaZaDatum = Now.Date
        CenaZaAktualnyDatum = True
    End Sub

    ''' <summary>
    ''' Empty text for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
