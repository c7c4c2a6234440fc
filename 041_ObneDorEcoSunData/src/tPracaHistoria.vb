' Persistent record that links a user and a date to a tPrevadzka, tOrganizacia, tPripad, tUloha
' and tZariadenie. It also holds an Integer count and the last work description as unlimited text.
' Every reference is a plain XPO reference with no association, so none of the referenced types
' gains a collection of these rows. The constructor turns WriteLog off for each instance, and
' LogString returns empty text.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.PlanovanieEcoSun), NazovTabulky("História práce", "História práce")>
Public Class tPracaHistoria
    Inherits XpoEcoSun

    ''' <summary>
    ''' The session passed in is the unit of work that owns the new record.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Set after MyBase.New so that it takes precedence over whatever the base constructor
        ' assigned; without this line each record keeps the base class's setting.
        WriteLog = False
    End Sub


    Private _Uzivatel As tUzivatel


    ''' <summary>
    ''' Date is System.DateTime, so a time of day assigned with the date is stored along with it.
    ''' </summary>
    Private _Datum As Date


    ''' <summary>
    ''' An Integer field, so PocetZ reads 0 until it is set.
    ''' </summary>
    Private _pocetZ As Integer

    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Uzivatel", "Užívatel")>
    Public Property Uzivatel As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _Uzivatel, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "PocetZ", "Počet Z")>
    Public Property PocetZ As Integer
        Get
            Return _pocetZ
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetZ), _pocetZ, value)
        End Set
    End Property

    ''' <summary>
    ''' Each reference field below is saved as a foreign key to its table and may be Nothing; no
    ''' rule here requires any of them to be set.
    ''' </summary>
    Private _Prevadzka As tPrevadzka
    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _Prevadzka, value)
        End Set
    End Property

    Private _Organizacia As tOrganizacia
    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property


    Private _Pripad As tPripad
    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Pripad", "Prípad")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Pripad), _Pripad, value)
        End Set
    End Property

    Private _Uloha As tUloha
    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Uloha", "Úloha")>
    Public Property Uloha As tUloha
        Get
            Return _Uloha
        End Get
        Set(value As tUloha)
            SetPropertyValue(NameOf(Uloha), _Uloha, value)
        End Set
    End Property

    Private _Zariadenie As tZariadenie
    <DXDisplayName(GetType(tPracaHistoria), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(NameOf(Zariadenie), _Zariadenie, value)
        End Set
    End Property

    Private _poslednyPopisPrace As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so this column holds text of any length instead of the
    ''' default 100 characters used for strings without a Size attribute.
    ''' </summary>
    <Size(-1)>
    Public Property PoslednyPopisPrace As String
        Get
            Return _poslednyPopisPrace
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PoslednyPopisPrace), _poslednyPopisPrace, value)
        End Set
    End Property

    ''' <summary>
    ''' Yields an empty string for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
