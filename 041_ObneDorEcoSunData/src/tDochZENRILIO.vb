' Persistent record for a single attendance entry tied to a user and a card code. It carries a
' Datum, a separate DatumOd, an Integer minute count, a code and description string, a reference
' to a tDochCisPreruseni entry, a source text and several Boolean flags. tDochPary uses two of
' these rows as its OdDocha and DoDocha ends. No rule ties the fields together: the code string
' and the Prerusenie reference are set independently. Nacitane is the only value that is not
' stored.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.DochadzkaElnozo), NazovTabulky("Dochádzka ZENRILIO", "Dochádzka ZENRILIO")>
Public Class tDochZENRILIO
    Inherits XpoEcoSun

    ''' <summary>
    ''' The session given here is the unit of work that tracks and saves the entry.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Backs the NonPersistent Nacitane, so it is False whenever an entry is loaded; the other
    ''' Boolean fields here are persisted.
    ''' </summary>
    Private _nacitane As Boolean
    Private _zaciatok As Boolean
    Private _nemaParu As Boolean
    Private _popisPrerusenia As String
    Private _pocetMinut As Integer
    Private _zdroj As String

    ''' <summary>
    ''' Shared Type slots outside persistence, common to every instance.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _datum As DateTime
    Private _datumOd As DateTime
    Private _kodPrerusenia As String
    ''' <summary>
    ''' Recno is a String, so record numbers compare as text; for example, "10" orders before "9".
    ''' </summary>
    Private _recno As String
    Private _prerusenie As tDochCisPreruseni
    Private _UzivatelID As tUzivatel
    Private _kodKarty As String

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from Datum; nothing here checks how the two dates relate.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "DatumOd", "Od")>
    Public Property DatumOd As DateTime
        Get
            Return _datumOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumOd), _datumOd, value)
        End Set
    End Property

    ''' <summary>
    ''' The display text describes minutes since midnight; on that reading 07:30 is 7×60+30 = 450.
    ''' Nothing in this class derives it from Datum or DatumOd or checks it against them.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "PocetMinut", "Počet minút od polnoci")>
    Public Property PocetMinut As Integer
        Get
            Return _pocetMinut
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetMinut), _pocetMinut, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "PopisPrerusenia", "Popis prerušenia")>
    Public Property PopisPrerusenia As String
        Get
            Return _popisPrerusenia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisPrerusenia), _popisPrerusenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of Prerusenie: setting the code does not look up or change the referenced list
    ''' entry.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "KodPrerusenia", "Kód prerušenia")>
    Public Property KodPrerusenia As String
        Get
            Return _kodPrerusenia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KodPrerusenia), _kodPrerusenia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Pro_tDochZENRILIO_Recno_Recno_Caption", "Recno")>
    Public Property Recno As String
        Get
            Return _recno
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Recno), _recno, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Zaciatok", "Začiatok")>
    Public Property Zaciatok As Boolean
        Get
            Return _zaciatok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zaciatok), _zaciatok, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent, so the flag exists only in memory for this object and is lost when it is
    ''' reloaded.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Nacitane", "Načítané")>
    Public Property Nacitane As Boolean
        Get
            Return _nacitane
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Nacitane), _nacitane, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference without an Association attribute, so tDochCisPreruseni has no collection back to
    ''' these entries; it may be Nothing.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Prerusenie", "Prerušenie")>
    Public Property Prerusenie As tDochCisPreruseni
        Get
            Return _prerusenie
        End Get
        Set(value As tDochCisPreruseni)
            SetPropertyValue(NameOf(Prerusenie), _prerusenie, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Zdroj", "Zdroj")>
    Public Property Zdroj As String
        Get
            Return _zdroj
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zdroj), _zdroj, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared next to its property but persisted like the other fields.
    ''' </summary>
    Private _platnost As Boolean

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Platnost", "Platnosť")>
    Public Property Platnost As Boolean
        Get
            Return _platnost
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Platnost), _platnost, value)
        End Set
    End Property

    ''' <summary>
    ''' A tUzivatel reference saved as a foreign key; KodKarty is stored alongside it as a separate
    ''' string and is not checked against it.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Pro_tDochZENRILIO_Pro_tDochZENRILIO_Pro_tDochZENRILIO_UzivatelID_UzivatelID_Caption_UzivatelID_Caption_UzivatelID_Caption", "Užívateľ ID")>
    Public Property UzivatelID As tUzivatel
        Get
            Return _UzivatelID
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(UzivatelID), _UzivatelID, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "Pro_tDochZENRILIO_KodKarty_KodKartyUzi_Caption", "Kód karty uži.")>
    Public Property KodKarty As String
        Get
            Return _kodKarty
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KodKarty), _kodKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' A stored flag that is set from outside.
    ''' </summary>
    <DXDisplayName(GetType(tDochZENRILIO), "EcoSunDataRes", "NemaParu", "NemaParu")>
    Public Property NemaParu As Boolean
        Get
            Return _nemaParu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NemaParu), _nemaParu, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for every entry.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
