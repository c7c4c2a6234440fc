' Persists one electrical device of the UTZ application on top of the shared tZariadenie equipment
' base, adding electrical ratings and a stored compliance flag. Inspection state is not stored:
' three read-only flags are XPO alias expressions evaluated over the aggregated Prehliadky
' collection, combined with VyhovujePrevadzke and the UpozornovatDni day count. The constructor
' marks new records compliant. Each save with application logic on stamps the record as an
' electrical UTZ device before the base save logic runs.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
<Aplikacia(eAplikaciaTyp.UTZ)> <NazovTabulky("Elektrické zariadenie UTZ", "Elektrické zariadenia UTZ")> <TypTabulky(TypTabulkyAttribute.Ciselnik.rSvetPrevadzka)> _
Public Class tUtzZariadenieElektricke
    Inherits tZariadenie

    ''' <summary>
    ''' Shared by all instances of this class and kept out of the database by NonPersistent; nothing
    ''' in this class assigns them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

#Region "konstruktory, destruktory"
    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)

        ' Only new records get the default, so constructing an existing record does not overwrite
        ' its stored flag.
        If NovyZaznam Then VyhovujePrevadzke = True
    End Sub

#End Region 'konstruktory, destruktory

#Region "properties"
    Private _druhElektrickehoZariadenia As EnumDruhElektrickehoZariadeniaUtz
    <DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "DruhElektrickehoZariadenia", "Druh elektrického zariadenia")>
    Public Property DruhElektrickehoZariadenia() As EnumDruhElektrickehoZariadeniaUtz
        Get
            Return _druhElektrickehoZariadenia
        End Get
        Set(ByVal Value As EnumDruhElektrickehoZariadeniaUtz)
            ' SetPropertyValue, used by every setter here, lets XPO mark the object as modified
            ' and raise change notification, which a bare field write would not do.
            SetPropertyValue("DruhElektrickehoZariadenia", _druhElektrickehoZariadenia, Value)
        End Set
    End Property

    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Enabled), DXDisplayNameAttribute(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent()> Public Property VyhovujePrevadzke() As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, Value)
        End Set
    End Property
    ''' <summary>
    ''' True when some inspection has a Termin already in the past and no Datum, meaning it is
    ''' overdue and not recorded as done; because this is an alias, XPO can also evaluate it in
    ''' queries and grid filters.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' A compliant device with one inspection due yesterday and an empty Datum gives False.
    ''' Entering that Datum flips it to True, while VyhovujePrevadzke = False gives False
    ''' regardless.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled)> <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")> <DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne() As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property
    ''' <summary>
    ''' Same test with the cutoff moved UpozornovatDni days ahead, so overdue inspections still
    ''' count; with UpozornovatDni = 14, an open inspection due in 10 days makes this True while
    ''' TrebaPrehliadku stays False.
    ''' </summary>
    <ShowInGrid(InGrid.Enabled Xor InGrid.Editable)> <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka() As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property
    Private _popisStavu As String
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu() As String
        Get
            Return _popisStavu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("PopisStavu", _popisStavu, Value)
        End Set
    End Property
    Private _prikonVykon As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "PrikonVykon", "Príkon (Výkon)"), Size(13)>
    Public Property PrikonVykon() As Decimal
        Get
            Return _prikonVykon
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PrikonVykon", _prikonVykon, Value)
        End Set
    End Property

    Private _menoviteNapatie As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "MenoviteNapatie", "Menovité napätie"), Size(13)>
    Public Property MenoviteNapatie() As Decimal
        Get
            Return _menoviteNapatie
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MenoviteNapatie", _menoviteNapatie, Value)
        End Set
    End Property

    Private _prud As Decimal
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "Prud", "Prúd"), Size(13)>
    Public Property Prud() As Decimal
        Get
            Return _prud
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Prud", _prud, Value)
        End Set
    End Property

    Private _krytie As String
    <ShowInGrid(InGrid.Enabled), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "Krytie", "Krytie"), Size(13)>
    Public Property Krytie() As String
        Get
            Return _krytie
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Krytie", _krytie, Value)
        End Set
    End Property

    Private _triedaOchrany As String
    <Size(5), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "TriedaOchrany", "Trieda ochrany pre el. spotrebiče")>
    Public Property TriedaOchrany() As String
        Get
            Return _triedaOchrany
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TriedaOchrany", _triedaOchrany, Value)
        End Set
    End Property

    Private _skupinaCYREZA As String
    <Size(5), DXDisplayName(GetType(tUtzZariadenieElektricke), "SelneRixDataRes", "SkupinaCYREZA", "Skupina podľa CYREZA")>
    Public Property SkupinaCYREZA() As String
        Get
            Return _skupinaCYREZA
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("SkupinaCYREZA", _skupinaCYREZA, Value)
        End Set
    End Property

#End Region 'properties

#Region "associations"
    ''' <summary>
    ''' Aggregated, so these inspections are owned by the device and deleted with it; tUtzPrehliadka
    ''' has to declare the same association name on its side.
    ''' </summary>
    <Association("ZariadenieElektricke-UtzPrehliadky", GetType(tUtzPrehliadka)), Aggregated()> _
    Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    ''' <summary>
    ''' Owned definitions on a separate association; none of the alias flags read this collection.
    ''' </summary>
    <Association("ZariadenieElektricke-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky)), Aggregated()> _
    Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property


    ''' <summary>
    ''' Plain reference with no Association attribute, so no paired collection on tUmiestnenie is
    ''' declared here.
    ''' </summary>
    Private _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt() As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal Value As tUmiestnenie)
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, Value)
        End Set
    End Property

#End Region

#Region "overrides"

    Protected Overrides Sub OnSaving()
        ' With application logic off, only the base save runs, and Utz and DruhUtz keep the values
        ' they had.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' These are stamped before MyBase.OnSaving so the base save logic already sees them. They
        ' are stamped on each such save, so any other value put into these two fields is
        ' overwritten.
        Utz = True
        DruhUtz = EnumDruhUTZ.Elektrické
        MyBase.OnSaving()
    End Sub

#End Region
End Class
End Namespace
