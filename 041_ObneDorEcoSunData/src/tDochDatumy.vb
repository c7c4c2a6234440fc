' Persistent record for one date and one user, holding four Double hour figures and an error flag.
' It owns a collection of tDochPary rows through the "DochDatumy-DochPary" association, whose
' other end is tDochPary.DochDatumy. Assigning a pair's DochDatumy is what places that pair in
' this record's DochPary collection. None of the hour figures is derived here; callers set each
' one.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.DochadzkaElnozo), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("DochDatumy", "DochDatumy")>
Public Class tDochDatumy
    Inherits XpoEcoSun

#Region "Properties"
    Private _chyba As Boolean
    Private _datum As DateTime
    Private _pocetHodin As Double
    Private _chybne As Boolean

    ''' <summary>
    ''' Shared Type slots outside persistence; one value is shared by all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _PocetHodinCrm As Double
    Private _PracaNadcas As Double
    Private _ChybaHodinCrm As Double
    Private _UzivatelID As tUzivatel

    ''' <summary>
    ''' The session passed to the base class is the unit of work that tracks this record.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' GetCollection is keyed by the property name, so the string must stay equal to "DochPary".
    ''' The Association name must match the one on tDochPary.DochDatumy, or XPO cannot pair the two
    ''' sides.
    ''' </summary>
    <DXDisplayName(GetType(tDochPary), "EcoSunDataRes", "DochPary", "DochPary")>
    <Association("DochDatumy-DochPary", GetType(tDochPary))>
    Public ReadOnly Property DochPary As XPCollectionSun
        Get
            Return GetCollection("DochPary")
        End Get
    End Property


    ''' <summary>
    ''' Hours are stored as Double, so a fractional value such as 7.5 is kept exactly; no rounding
    ''' or recalculation happens in this class.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "Pro_tDochDatumy_PocetHodin_PocHodVDoch_Caption", "Poč.hod.v doch.")>
    Public Property PocetHodin As Double
        Get
            Return _pocetHodin
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PocetHodin), _pocetHodin, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "Pro_tDochDatumy_PocetHodinCrm_PocHodVCRM_Caption", "Poč.hod.v CRM.")>
    Public Property PocetHodinCrm As Double
        Get
            Return _PocetHodinCrm
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PocetHodinCrm), _PocetHodinCrm, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of PocetHodin and PocetHodinCrm; no setter here updates one figure from
    ''' another.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "PracaNadcas", "Poč.hod.nadčas")>
    Public Property PracaNadcas As Double
        Get
            Return _PracaNadcas
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(PracaNadcas), _PracaNadcas, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "ChybaHodinCrm", "Poč.hod.chybajúce v CRM")>
    Public Property ChybaHodinCrm As Double
        Get
            Return _ChybaHodinCrm
        End Get
        Set(value As Double)
            SetPropertyValue(NameOf(ChybaHodinCrm), _ChybaHodinCrm, value)
        End Set
    End Property


    ''' <summary>
    ''' A plain stored flag; nothing in this class sets it from the hour figures.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "Chyba", "Chyba")>
    Public Property Chyba As Boolean
        Get
            Return _chyba
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Chyba), _chyba, value)
        End Set
    End Property


    ''' <summary>
    ''' A DateTime, so any time of day assigned with the date is stored with it.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to a tUzivatel row, saved as a foreign key, which may be Nothing. It has no
    ''' association, so tUzivatel gains no collection of these records.
    ''' </summary>
    <DXDisplayName(GetType(tDochDatumy), "EcoSunDataRes", "Pro_tDochDatumy_Pro_tDochDatumy_Pro_tDochDatumy_UzivatelID_UzivatelID_Caption_UzivatelID_Caption_UzivatelID_Caption", "Užívateľ ID")>
    Public Property UzivatelID As tUzivatel
        Get
            Return _UzivatelID
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(UzivatelID), _UzivatelID, value)
        End Set
    End Property

#End Region

#Region "OldCode"

    ''' <summary>
    ''' Returns an empty string for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

End Class
