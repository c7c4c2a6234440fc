' Persists a tPamPolozkaMzdovyList record through XPO: the MzdPolozka and PopisPolozky texts, a
' decimal Poradie, the TypPisma, Tabulka and PocetDesatinnychMiest enum settings, and the
' SumovatRiadky flag. Every setter passes through SetPropertyValue so the owning unit of work
' records the change, and each stored property is marked ShowInGrid with a resource-backed
' caption.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.PAM),TypTabulky(TypTabulkyAttribute.Ciselnik.Slovnikovy),NazovTabulky("Položka mzdového listu","Položky mzdového listu")>
Public Class tPamPolozkaMzdovyList
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared across instances and kept out of the table by NonPersistent; it holds a form Type,
    ''' not record data.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

	Dim _mzdPolozka As string    
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "MzdPolozka", "Mzdová položka")>
    Public Property MzdPolozka() As string
        Get
            Return _mzdPolozka
        End Get
        Set(ByVal value As string)
            SetPropertyValue(Of string)(NameOf(MzdPolozka), _mzdPolozka, value)
        End Set
    End Property

    Dim _popisPolozky As String
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "PopisPolozky", "Popis položky")>
    Public Property PopisPolozky() As String
        Get
            Return _popisPolozky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(PopisPolozky), _popisPolozky, value)
        End Set
    End Property

    Dim _poradie As decimal
    ''' <summary>
    ''' Indexed tells XPO to create a database index on this column, so filtering or sorting by
    ''' Poradie can use it. Because the type is decimal, a value such as 1.5 can sit between 1 and 2
    ''' without renumbering the others.
    ''' </summary>
    <Indexed, ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "Poradie", "Poradie")>
    Public Property Poradie() As decimal
        Get
            Return _poradie
        End Get
        Set(ByVal value As decimal)
            SetPropertyValue(Of decimal)(NameOf(Poradie), _poradie, value)
        End Set
    End Property

    Dim _typPisma As enumTypPisma
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "TypPisma", "Typ písma")>
    Public Property TypPisma() As enumTypPisma
        Get
            Return _typPisma
        End Get
        Set(ByVal value As enumTypPisma)
            SetPropertyValue(Of enumTypPisma)(NameOf(TypPisma), _typPisma, value)
        End Set
    End Property

    Dim _tabulka As enumTabulka
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "Tabulka", "Tabuľka")>
    Public Property Tabulka() As enumTabulka
        Get
            Return _tabulka
        End Get
        Set(ByVal value As enumTabulka)
            SetPropertyValue(Of enumTabulka)(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    Dim _pocetDesatinychMiest As eZaokruhlenie
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "PocetDesatinnychMiest", "Počet desatinných miest")>
    Public Property PocetDesatinnychMiest() As eZaokruhlenie
        Get
            Return _pocetDesatinychMiest
        End Get
        Set(ByVal value As eZaokruhlenie)
            ' The backing field is spelled _pocetDesatinychMiest while the property is
            ' PocetDesatinnychMiest. NameOf takes the property, so change notifications and the
            ' mapped column follow the property's spelling.
            SetPropertyValue(Of eZaokruhlenie)(NameOf(PocetDesatinnychMiest), _pocetDesatinychMiest, value)
        End Set
    End Property

    Dim _sumovatRiadky As Boolean
    <ShowInGrid, DXDisplayName(GetType(tPamPolozkaMzdovyList), "EcoSunDataRes", "SumovatRiadky", "Sumovať riadky")>
    Public Property SumovatRiadky() As Boolean
        Get
            Return _sumovatRiadky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(SumovatRiadky), _sumovatRiadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this record produces no text wherever the base class reads
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
