' Persistent record for a pair of tDochZENRILIO rows (OdDocha and DoDocha). The pair also carries
' a date, a duration stored both as minutes and as hours, two code strings, a multiplier, an error
' flag with a reason text, and a user. Each pair belongs to at most one tDochDatumy through
' DochDatumy, the reference side of the "DochDatumy-DochPary" association. The stored values are
' independent of each other: no setter fills or checks another. Zapisane is the one value kept
' only in memory.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.DochadzkaElnozo), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("DochPary", "DochPary")>
Public Class tDochPary
    Inherits XpoEcoSun

    ''' <summary>
    ''' The session passed on is the unit of work that loads and saves this pair.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Properties"
    ''' <summary>
    ''' An Integer backing field, so a new pair reads 0 until Nasobok is set.
    ''' </summary>
    Private _nasobok As Integer
    Private _datum As DateTime
    Private _pocetHodin As Double
    Private _pocetMinut As Integer
    Private _precoChyba As String
    Private _chybne As Boolean
    Private _popisPrerusenia As String
    Private _zdroj As String
    Private _platnost As Boolean

    ''' <summary>
    ''' Shared Type slots outside persistence, common to all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields for references to tDochZENRILIO rows; XPO stores each as a foreign key to
    ''' that table.
    ''' </summary>
    Private _OdDocha As tDochZENRILIO
    Private _DoDocha As tDochZENRILIO
    ''' <summary>
    ''' Backs the NonPersistent Zapisane, so it starts at 0 for every object created or loaded.
    ''' </summary>
    Private _Zapisane As Integer
    Private _kodPreruseniaKon As String
    Private _kodPrerusenia As String

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Both ends reference tDochZENRILIO rows, and nothing here requires either to be set. Code
    ''' reading a pair must handle a missing end.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_OdDocha_ZaznamVystupu_Caption", "Záznam výstupu")>
    Public Property OdDocha As tDochZENRILIO
        Get
            Return _OdDocha
        End Get
        Set(value As tDochZENRILIO)
            SetPropertyValue(NameOf(OdDocha), _OdDocha, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "DoDocha", "Záznam vstupu")>
    Public Property DoDocha As tDochZENRILIO
        Get
            Return _DoDocha
        End Get
        Set(value As tDochZENRILIO)
            SetPropertyValue(NameOf(DoDocha), _DoDocha, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent: no column backs it, so the value lasts only as long as this object in its
    ''' session and reads 0 again after a reload.
    ''' </summary>
    <NonPersistent>
    Public Property Zapisane As Integer
        Get
            Return _Zapisane
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Zapisane), _Zapisane, value)
        End Set
    End Property

    Private _UzivatelID As tUzivatel


    ''' <summary>
    ''' PocetMinut and PocetHodin are separate stored values. For example, 90 minutes corresponds to
    ''' 1.5 hours, but neither setter updates the other.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_PocetMinut_PocetMinut_Caption", "Počet minút")>
    Public Property PocetMinut As Integer
        Get
            Return _pocetMinut
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetMinut), _pocetMinut, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "PocetHodin", "Počet hodín")>
    Public Property PocetHodin As Double
        Get
            Return _pocetHodin
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PocetHodin), _pocetHodin, value)
        End Set
    End Property

    ''' <summary>
    ''' Chybne and PrecoChyba are set independently, so a pair can carry the flag without a reason
    ''' text, or a reason with the flag off.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Chybne", "Chyba")>
    Public Property Chybne As Boolean
        Get
            Return _chybne
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Chybne), _chybne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "PrecoChyba", "PrecoChyba")>
    Public Property PrecoChyba As String
        Get
            Return _precoChyba
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PrecoChyba), _precoChyba, value)
        End Set
    End Property

    ''' <summary>
    ''' A tUzivatel reference without an association, saved as a foreign key; it may be Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_Pro_tDochPary_Pro_tDochPary_UzivatelID_UzivatelID_Caption_UzivatelID_Caption_UzivatelID_Caption", "Užívateľ ID")>
    Public Property UzivatelID As tUzivatel
        Get
            Return _UzivatelID
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(UzivatelID), _UzivatelID, value)
        End Set
    End Property

    ''' <summary>
    ''' KodPreruseniaKon and KodPrerusenia are plain strings, not references to tDochCisPreruseni,
    ''' so editing a list entry does not change them on existing pairs.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_KodPreruseniaKon_KodVystupu_Caption", "Kód vystupu")>
    Public Property KodPreruseniaKon As String
        Get
            Return _kodPreruseniaKon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KodPreruseniaKon), _kodPreruseniaKon, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_KodPrerusenia_KodVstupu_Caption", "Kód vstupu")>
    Public Property KodPrerusenia As String
        Get
            Return _kodPrerusenia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KodPrerusenia), _kodPrerusenia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "Pro_tDochPary_Pro_tDochPary_Nasobok_Nasobok_Caption_Nasobok_Caption", "Násobok")>
    Public Property Nasobok As Integer
        Get
            Return _nasobok
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Nasobok), _nasobok, value)
        End Set
    End Property

#End Region

#Region "OldCode"

    ''' <summary>
    ''' Yields an empty string regardless of the pair's contents.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The reference side of the DochDatumy-DochPary association. Assigning a record moves the pair
    ''' into that record's DochPary collection and out of the previous one's; Nothing detaches it.
    ''' </summary>
    Private _DochDatumy As tDochDatumy
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "DochDatumy", "DochDatumy")>
    <Association("DochDatumy-DochPary")>
    Public Property DochDatumy As tDochDatumy
        Get
            Return _DochDatumy
        End Get
        Set(value As tDochDatumy)
            SetPropertyValue(NameOf(DochDatumy), _DochDatumy, value)
        End Set
    End Property

End Class
