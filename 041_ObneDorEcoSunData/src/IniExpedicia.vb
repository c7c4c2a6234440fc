Imports ObneDor.Fw.Base

Public Class IniExpedicia
    Inherits IniBase
    ''' <summary>
    ''' Passed to IniBase.UlozDefault when a profile is run.
    ''' </summary>
    Public VerziaINI As Integer = 3

    ''' <summary>
    ''' Default 7 days.
    ''' </summary>
    Private _dniPred As Integer = 7
    ''' <summary>
    ''' Pocet dni pred expedovat, ktore sa zhromazdia na vytlacenie.
    ''' </summary>
    Public Property DniPred As Integer
        Get
            Return _dniPred
        End Get
        Set(ByVal value As Integer)
            _dniPred = value
        End Set
    End Property

    ''' <summary>
    ''' Default 3 days before a repeat is allowed.
    ''' </summary>
    Private _dniOpakovanie As Integer = 3
    ''' <summary>
    ''' Aky minimalny počet dní na zmenu stavu, od kedy sme poslali vypozemkovanie,
    ''' aby sme vypozemkovanie mohli opakovať.
    ''' </summary>
    Public Property DniOpakovanie As Integer
        Get
            Return _dniOpakovanie
        End Get
        Set(ByVal value As Integer)
            _dniOpakovanie = value
        End Set
    End Property

    Private _emailAdresy As String = "test@firma.example"
    ''' <summary>
    ''' Emailové adresy pre upozornenie naviac na vstupy a expedicie, ktoré je možné v daný deň rozviezť.
    ''' </summary>
    Public Property EmailAdresy As String
        Get
            Return _emailAdresy
        End Get
        Set(ByVal value As String)
            _emailAdresy = value
        End Set
    End Property

    Private _sablona As String = "Názov šablóny"
    ''' <summary>
    ''' Použiť túto šablónu pre expedieciu a nie default!
    ''' </summary>
    Public Property Sablona As String
        Get
            Return _sablona
        End Get
        Set(ByVal value As String)
            _sablona = value
        End Set
    End Property

    ''' <summary>
    ''' Empty by default.
    ''' </summary>
    Private _vyluceneTypy As String = ""
    ''' <summary>
    ''' Použiť tieto typy vývozov pre expedíciu a nie default!
    ''' </summary>
    Public Property VyluceneTypy As String
        Get
            Return _vyluceneTypy
        End Get
        Set(ByVal value As String)
            _vyluceneTypy = value
        End Set
    End Property

End Class
