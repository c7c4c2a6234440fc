' Stores one line of a generated pay slip, linked both to the employment relationship and to the
' wage calculation it was produced for. Each line holds two text and value pairs as strings, a
' sign string shown before the value, a display group and an integer order. Together these let the
' slip be shown from the stored lines.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("PracPasky", "PracPasky")> <Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSunPlatObm)>
Public Class tPamPracPasky       'Tabuľka s vytvorenými mzdovými paskami
    Inherits XpoEcoSun

    ''' <summary>
    ''' Lines are attached to the given UnitOfWorkEcoSun and are saved or rolled back with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    '####################################################################
    '############### VLASTNÉ ############################################
    '####################################################################


    '***********************************************************************************
    '******************* Stĺpce Tabuľky ************************************************
    '***********************************************************************************

    Private _pracPomer As tPamPracovnyPomer
    ''' <summary>
    ''' Pracovný pomer, pre ktorý je výplatná "páska" generovaná
    ''' </summary>
    ''' <returns></returns>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(Of tPamPracovnyPomer)("PracPomer", _pracPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Together with PracPomer, this identifies the run that produced the line. Both are separate
    ''' references, so nothing here forces them to belong together.
    ''' </summary>
    Private _vypocetMzdy As tPamMzdyVypocet
    ''' <summary>
    ''' Výpočet mzdy, pre ktorý je výplatná "páska" generovaná
    ''' </summary>
    ''' <returns></returns>
    Public Property VypocetMzdy As tPamMzdyVypocet
        Get
            Return _vypocetMzdy
        End Get
        Set(value As tPamMzdyVypocet)
            SetPropertyValue(Of tPamMzdyVypocet)("VypocetMzdy", _vypocetMzdy, value)
        End Set
    End Property

    Private _textNaPaske As String
    ''' <summary>
    ''' Text na páske
    ''' </summary>
    ''' <returns></returns>
    Public Property TextNaPaske As String
        Get
            Return _textNaPaske
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TextNaPaske", _textNaPaske, value)
        End Set
    End Property

    ''' <summary>
    ''' Values are kept as strings, so they are stored exactly as they should appear and cannot be
    ''' summed without parsing.
    ''' </summary>
    Private _hodnotaNaPaske As String
    ''' <summary>
    ''' Hodnota na páske
    ''' </summary>
    ''' <returns></returns>
    Public Property HodnotaNaPaske As String
        Get
            Return _hodnotaNaPaske
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("HodnotaNaPaske", _hodnotaNaPaske, value)
        End Set
    End Property

    ''' <summary>
    ''' The sign is a separate string, which lets the value text stay unsigned; the second text and
    ''' value pair has no sign field of its own.
    ''' </summary>
    Private _znamienkoNaPaske As String
    ''' <summary>
    ''' Znamienko pred hodnotou na páske
    ''' </summary>
    ''' <returns></returns>
    Public Property ZnamienkoNaPaske As String
        Get
            Return _znamienkoNaPaske
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ZnamienkoNaPaske", _znamienkoNaPaske, value)
        End Set
    End Property

    Private _textNaPaske2 As String
    ''' <summary>
    ''' Druhý text na páske
    ''' </summary>
    ''' <returns></returns>
    Public Property TextNaPaske2 As String
        Get
            Return _textNaPaske2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TextNaPaske2", _textNaPaske2, value)
        End Set
    End Property

    Private _hodnotaNaPaske2 As String
    ''' <summary>
    ''' Druhá hodnota na páske
    ''' </summary>
    ''' <returns></returns>
    Public Property HodnotaNaPaske2 As String
        Get
            Return _hodnotaNaPaske2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("HodnotaNaPaske2", _hodnotaNaPaske2, value)
        End Set
    End Property

    ''' <summary>
    ''' The group decides the section of the payroll sheet or pay slip in which the line appears;
    ''' Poradie then orders the lines.
    ''' </summary>
    Private _skupinaZobrazenia As enumSkupinaPaska
    ''' <summary>
    ''' Do ktorej skupiny na mzdovom liste/výplatnej páske patrí riadok
    ''' </summary>
    ''' <returns></returns>
    Public Property SkupinaZobrazenia As enumSkupinaPaska
        Get
            Return _skupinaZobrazenia
        End Get
        Set(value As enumSkupinaPaska)
            SetPropertyValue(Of enumSkupinaPaska)("SkupinaZobrazenia", _skupinaZobrazenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the payroll sheet's Decimal order, this order is an Integer and is not indexed.
    ''' </summary>
    Private _poradie As Integer
    ''' <summary>
    ''' Zobrazovacie poradie
    ''' </summary>
    ''' <returns></returns>
    Public Property Poradie As Integer
        Get
            Return _poradie
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Poradie", _poradie, value)
        End Set
    End Property

#Region "LogString"
    ''' <summary>
    ''' Pay-slip lines report no text for logging.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property
#End Region

End Class
