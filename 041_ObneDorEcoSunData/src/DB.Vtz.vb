' Defines a persistent XPO business object for one pressure device, derived from tZariadenie and
' exposed through IVtzZariadenie. Most members are simple fields routed through SetPropertyValue
' so the unit of work sees each change. The fields TrebaPrehliadku, PrevadzkySchopne and
' BliziSaPrehliadka are computed by criteria over the Prehliadky collection, which lets them work
' both in database filters and in memory. The constructor registers a validator and gives new
' records a default. OnSaving stamps the record as a pressure VTZ and copies UmiestnenieObjekt
' into the inherited Umiestnenie just before the base save runs. The nested FieldsClass builds
' criteria operands so callers can write typed filters against these properties.
Imports DevExpress.Map
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Text.Json.Serialization
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.Drawing

#Region "Vtz"

''' <summary>
''' Every save through OnSaving forces Vtz and DruhVTZ on the inherited record unless
''' AplikacnaLogikaVypnuta is set, so rows of this type end up tagged as pressure devices regardless
''' of what a caller assigned.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Tlakové zariadenie", "Tlakové zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ZaznamnikBeznySumary)>
<Persistent>
Public Class tVtzZariadenieTlakove
    Inherits tZariadenie
    Implements IVtzZariadenie

    ''' <summary>
    ''' These fields are Shared and marked NonPersistent, so they hold one form type per application
    ''' run for the whole class, not per record, and XPO never maps them to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _obrazokZariadenia As tObrazok
    ''' <summary>
    ''' Aggregated makes the referenced tObrazok part of this object in XPO, so it is saved and
    ''' deleted together with the device instead of living independently.
    ''' </summary>
    <Aggregated, ShowInGrid(InGrid.Zakazany), DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    Public Property ObrazokZariadenia As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set(value As tObrazok)
            ' SetPropertyValue assigns the backing field by reference and raises the change
            ' notification only when the value differs. Writing the field directly would skip
            ' change tracking and the edit would not be saved.
            SetPropertyValue(NameOf(ObrazokZariadenia), _obrazokZariadenia, value)
        End Set
    End Property

    Private _PopisStavu As String
    <ShowInGrid(InGrid.Zobrazeny)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _PopisStavu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisStavu), _PopisStavu, value)
        End Set
    End Property

    'Polozky spolocne vo vsetkych druhoch zariadeni tlakovych
    '1. Spolocne informacie ZT
    Private _bezpecSucin As String
    ''' <summary>
    ''' Size(20) gives the column a width of 20 characters, so longer text cannot be stored as is.
    ''' </summary>
    <Size(20), ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "BezpecSucin", "Bezpeč.súčin")>
    Public Property BezpecSucin As String
        Get
            Return _bezpecSucin
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BezpecSucin), _bezpecSucin, value)
        End Set
    End Property

    Private _bezpecnostnePrislusenstvo As String
    ''' <summary>
    ''' An unlimited size maps to a large text column, which is needed because this value holds RTF
    ''' markup rather than a short label.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "BezpecnostnePrislusenstvo", "Bezpečnostné príslušenstvo")>
    <RtfObsah>
    Public Property BezpecnostnePrislusenstvo As String
        Get
            Return _bezpecnostnePrislusenstvo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BezpecnostnePrislusenstvo), _bezpecnostnePrislusenstvo, value)
            ' Runs after the RTF value is stored and passes the same value together with the name
            ' of BezpecnostnePrislusenstvoText. The companion property is therefore refreshed on
            ' every write here, and anything assigned to it directly is replaced the next time
            ' this property changes.
            SetRtfText(NameOf(BezpecnostnePrislusenstvoText), value)
        End Set
    End Property

    ''' <summary>
    ''' An XPDelayedProperty holder whose content XPO loads only on first access instead of with the
    ''' object. The Delayed attribute below names this field as a string, so renaming the field
    ''' requires renaming that string too.
    ''' </summary>
    Private BPDataText As New DevExpress.Xpo.XPDelayedProperty

    <Delayed("BPDataText"), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "BezpecnostnePrislusenstvo", "Bezpečnostné príslušenstvo text")>
    Public Property BezpecnostnePrislusenstvoText As String
        Get
            ' Reads go through the holder's Value, which triggers the deferred load the first time
            ' the text is read.
            Return BPDataText.Value
        End Get
        Set(value As String)
            BPDataText.Value = value
        End Set
    End Property

    Private DataBezPrislusenstvo As New DevExpress.Xpo.XPDelayedProperty

    Private _dataBezPrislusenstvo As String

    <Delayed("DataBezPrislusenstvo"), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "BezPrislusenstvo", "Bezp.príslušenstvo")>
    Public Property BezPrislusenstvo As String
        Get
            Return _dataBezPrislusenstvo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BezPrislusenstvo), _dataBezPrislusenstvo, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is true when at least one Prehliadky item has a Termin earlier than the current
    ''' time and a null Datum. For example, an item due yesterday with no Datum gives True, and the
    ''' same item once its Datum is filled no longer counts.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazeny)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' EvaluateAlias evaluates the PersistentAlias criteria in memory against the loaded
            ' object. The same expression can also run in the database when this property is used
            ' in a filter or sort.
            Return DirectCast(EvaluateAlias(NameOf(TrebaPrehliadku)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' The alias combines the overdue test with VyhovujePrevadzke. With VyhovujePrevadzke True and
    ''' nothing overdue the result is True. A single overdue item gives False even when
    ''' VyhovujePrevadzke is True, and a False flag gives False even with nothing overdue.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazeny)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(PrevadzkySchopne)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Works like TrebaPrehliadku, but the cutoff moves forward by UpozornovatDni days, read from
    ''' the record itself. With UpozornovatDni = 30, an item due in 20 days with a null Datum makes
    ''' this True. Overdue items also fall before the cutoff, so for any non-negative UpozornovatDni
    ''' this is True whenever TrebaPrehliadku is True.
    ''' </summary>
    <ShowInGrid(InGrid.Zakazany)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "BlizisaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(BliziSaPrehliadka)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' A reference to a tDruhZariadeniaTlakove record, stored as a key column. The FieldsClass
    ''' exposes it as a nested operand so filters can reach the referenced object's members.
    ''' </summary>
    Private _druhZariadeniaTlakove As tDruhZariadeniaTlakove
    <Persistent>
    <ShowInGrid(InGrid.Zobrazeny)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "DruhZariadeniaTlakove", "Druh zariadenia")>
    Public Property DruhZariadeniaTlakove As tDruhZariadeniaTlakove
        Get
            Return _druhZariadeniaTlakove
        End Get
        Set(value As tDruhZariadeniaTlakove)
            SetPropertyValue(NameOf(DruhZariadeniaTlakove), _druhZariadeniaTlakove, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to a tVtzZariadenieElektricke record. Its FieldsClass entry returns that type's
    ''' own FieldsClass, so criteria can follow the link into the electrical device.
    ''' </summary>
    Private _zariadenieElektricke As tVtzZariadenieElektricke
    <Persistent, Size(15)>
    <ShowInGrid(InGrid.Zobrazeny)>
    <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ZariadenieElektricke", "Zariadenie elektrické")>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(value As tVtzZariadenieElektricke)
            SetPropertyValue(NameOf(ZariadenieElektricke), _zariadenieElektricke, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is half of the PrevadzkySchopne alias, and the constructor sets it to True for new
    ''' records. A newly created device therefore counts as operable until an inspection becomes
    ''' overdue or the flag is cleared.
    ''' </summary>
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Zobrazeny)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, value)
        End Set
    End Property


    '--------------------------------------------------------------------------------------
    Private _vyhrevnaPlocha As Decimal
    ''' <summary>
    ''' From here on, the technical parameters are plain Decimal or String values, and no setter
    ''' checks ranges. Units appear only in the display captions. A Decimal left unfilled reads as
    ''' 0, so zero cannot be told apart from a value that was never entered.
    ''' </summary>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "VyhrevnaPlocha", "Výhrevná plocha (m2)")>
    Public Property VyhrevnaPlocha As Decimal
        Get
            Return _vyhrevnaPlocha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VyhrevnaPlocha), _vyhrevnaPlocha, value)
        End Set
    End Property
    Private _vykon As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "Vykon", "Výkon (MW)")>
    Public Property Vykon As Decimal
        Get
            Return _vykon
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vykon), _vykon, value)
        End Set
    End Property
    Private _teplNaplVody As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "TeplNaplVody", "Tepl.napl.vody")>
    Public Property TeplNaplVody As Decimal
        Get
            Return _teplNaplVody
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(TeplNaplVody), _teplNaplVody, value)
        End Set
    End Property
    Private _vystupnaTeplota As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "VystupnaTeplota", "Výstupná teplota")>
    Public Property VystupnaTeplota As Decimal
        Get
            Return _vystupnaTeplota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VystupnaTeplota), _vystupnaTeplota, value)
        End Set
    End Property
    Private _druhPaliva As String
    <ShowInGrid(InGrid.Skryty), Size(30)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "DruhPaliva", "Druh paliva")>
    Public Property DruhPaliva As String
        Get
            Return _druhPaliva
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DruhPaliva), _druhPaliva, value)
        End Set
    End Property
    Private _plastObjem As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PlastObjem", "Vnútorný objem (l)")>
    Public Property PlastObjem As Decimal
        Get
            Return _plastObjem
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PlastObjem), _plastObjem, value)
        End Set
    End Property
    ''' <summary>
    ''' No code ties this value to PlastSkusobnyTlak, so any ordering between working and test
    ''' pressure is left to the validator or to the user.
    ''' </summary>
    Private _plastNajvPracTlak As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PlastnajvPracTlak", "Najvyšší pracovný tlak (MPa)")>
    Public Property PlastNajvPracTlak As Decimal
        Get
            Return _plastNajvPracTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PlastNajvPracTlak), _plastNajvPracTlak, value)
        End Set
    End Property
    Private _plastSkusobnyTlak As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PlastSkusobnyTlak", "Skúšobný tlak (MPa)")>
    Public Property PlastSkusobnyTlak As Decimal
        Get
            Return _plastSkusobnyTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PlastSkusobnyTlak), _plastSkusobnyTlak, value)
        End Set
    End Property
    ''' <summary>
    ''' The lowest and highest working temperature are independent fields, and nothing here enforces
    ''' that the lowest stays at or below the highest.
    ''' </summary>
    Private _plastPracTeplotaNajnizsia As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PlastPracTeplotaNajnizsia", "Najnižšia prac. teplota (°C)")>
    Public Property PlastPracTeplotaNajnizsia As Decimal
        Get
            Return _plastPracTeplotaNajnizsia
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PlastPracTeplotaNajnizsia), _plastPracTeplotaNajnizsia, value)
        End Set
    End Property
    Private _plastPracTeplotaNajvyssia As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PlastPracTeplotaNajvyssia", "Najvyššia prac. teplota (°C)")>
    Public Property PlastPracTeplotaNajvyssia As Decimal
        Get
            Return _plastPracTeplotaNajvyssia
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PlastPracTeplotaNajvyssia), _plastPracTeplotaNajvyssia, value)
        End Set
    End Property
    Private _potSysNajnPracPretlak As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysNajnPracPretlak", "Najnižšií prac.pretlak (MPa)")>
    Public Property PotSysNajnPracPretlak As Decimal
        Get
            Return _potSysNajnPracPretlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysNajnPracPretlak), _potSysNajnPracPretlak, value)
        End Set
    End Property
    Private _potSysNajvPracTeplota As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysNajvPracTeplota", "Najvyššia prac.teplota (C)")>
    Public Property PotSysNajvPracTeplota As Decimal
        Get
            Return _potSysNajvPracTeplota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysNajvPracTeplota), _potSysNajvPracTeplota, value)
        End Set
    End Property
    Private _potSysSkusPretlak As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysSkusPretlak", "Skúšobný pretlak (MPa)")>
    Public Property PotSysSkusPretlak As Decimal
        Get
            Return _potSysSkusPretlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysSkusPretlak), _potSysSkusPretlak, value)
        End Set
    End Property
    Private _potSysVypocPretlak As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysVypocPretlak", "Výpočtový pretlak (MPa)")>
    Public Property PotSysVypocPretlak As Decimal
        Get
            Return _potSysVypocPretlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysVypocPretlak), _potSysVypocPretlak, value)
        End Set
    End Property
    Private _potSysMenovitaSvetlost As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysMenovitaSvetlost", "Menovitá svetlosť (DN)")>
    Public Property PotSysMenovitaSvetlost As Decimal
        Get
            Return _potSysMenovitaSvetlost
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysMenovitaSvetlost), _potSysMenovitaSvetlost, value)
        End Set
    End Property
    ''' <summary>
    ''' This text field sits next to the Decimal VykonCerpadla, which holds a pump power in kW. Only
    ''' this string variant has an operand in FieldsClass, so typed criteria can reach it but not
    ''' VykonCerpadla.
    ''' </summary>
    Private _potSysVykonCerpadla As String
    <ShowInGrid(InGrid.Skryty), Size(20)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysVykonCerpadla", "Výkon čerpadla")>
    Public Property PotSysVykonCerpadla As String
        Get
            Return _potSysVykonCerpadla
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PotSysVykonCerpadla), _potSysVykonCerpadla, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds the numeric counterpart of PotSysVykonCerpadla. The two fields are not kept in sync by
    ''' any code here.
    ''' </summary>
    Private _vykonCerpadla As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "VykonCerpadla", "Výkon čerpadla (kW)")>
    Public Property VykonCerpadla As Decimal
        Get
            Return _vykonCerpadla
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VykonCerpadla), _vykonCerpadla, value)
        End Set
    End Property

    Private _potSysDlzkaPotrubia As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysDlzkaPotrubia", "Dĺžka potrubia (m)")>
    Public Property PotSysDlzkaPotrubia As Decimal
        Get
            Return _potSysDlzkaPotrubia
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PotSysDlzkaPotrubia), _potSysDlzkaPotrubia, value)
        End Set
    End Property
    Private _potSysPracovnaLatka As String
    <ShowInGrid(InGrid.Skryty), Size(20)>
    <DXDisplayName(GetType(tVtzZariadenieTlakove), "EcoSunDataRes", "PotSysPracovnaLatka", "Pracovná látka")>
    Public Property PotSysPracovnaLatka As String
        Get
            Return _potSysPracovnaLatka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PotSysPracovnaLatka), _potSysPracovnaLatka, value)
        End Set
    End Property

    <Persistent>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            Return CType(GetCollection(NameOf(Prehliadky)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' An aggregated association: the images belong to this device and are deleted with it. The
    ''' association name must match the one declared on the tObrazok side for XPO to pair the two
    ''' ends.
    ''' </summary>
    <Aggregated, Association("ZariadenieTlakove-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Obrazky)), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' Definitions are also aggregated, so removing the device removes its tDefiniciaPrehliadky
    ''' rows along with it.
    ''' </summary>
    <Aggregated, Association("ZariadenieTlakove-Periodicita", GetType(tDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(DefiniciePrehliadok)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' This value does not reach the inherited Umiestnenie until OnSaving copies it across, so code
    ''' reading Umiestnenie before a save still sees the old location.
    ''' </summary>
    Private _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(value As tUmiestnenie)
            SetPropertyValue(NameOf(UmiestnenieObjekt), _UmiestnenieObjekt, value)
        End Set
    End Property

    ''' <summary>
    ''' Takes a UnitOfWorkEcoSun rather than a plain session because the validator needs
    ''' session.AplikaciaData. ValidatorGlobal.PridajValidator returns the validator, and
    ''' InitValidator attaches it to this instance. This happens for every construction, including
    ''' objects that XPO loads from the database.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tVtzZariadenieTlakoveValidator(session.AplikaciaData))
        InitValidator(v)
        ' The default is applied only when NovyZaznam holds, so a record loaded from storage keeps
        ' the VyhovujePrevadzke value it was saved with.
        If NovyZaznam Then VyhovujePrevadzke = True
    End Sub
    Protected Overrides Sub OnSaving()
        ' When application logic is switched off, the stamping below is skipped but the base
        ' OnSaving still runs, so inherited save behaviour applies in both branches.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub

        Vtz = True
        DruhVTZ = EnumDruhVTZ.Tlakové
        ' A null UmiestnenieObjekt leaves the inherited Umiestnenie unchanged instead of clearing
        ' it, so an empty selection never erases an existing location.
        If UmiestnenieObjekt IsNot Nothing Then Umiestnenie = UmiestnenieObjekt
        ' The base call comes last so that it sees Vtz, DruhVTZ and Umiestnenie already set for
        ' this save.
        MyBase.OnSaving()

    End Sub
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows hides the base Fields member, so Fields accessed through this type returns the
    ''' extended FieldsClass. The instance is created on the first access and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Each property builds a new OperandProperty from GetNestedName of its own name, for use in
    ''' CriteriaOperator expressions. This replaces criteria written as strings, which would break
    ''' silently on a rename.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass

        ''' <summary>
        ''' The root instance from Fields gives the bare property name. An instance created with a
        ''' propertyName places this member under that path, as DruhZariadeniaTlakove and
        ''' ZariadenieElektricke do for their own types.
        ''' </summary>
        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PopisStavu)))
            End Get
        End Property
        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(VyhovujePrevadzke)))
            End Get
        End Property
        '--------------------------------------------------------------------------------
        Public ReadOnly Property BezpecSucin As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BezpecSucin)))
            End Get
        End Property
        Public ReadOnly Property VyhrevnaPlocha As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(VyhrevnaPlocha)))
            End Get
        End Property
        Public ReadOnly Property Vykon As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Vykon)))
            End Get
        End Property
        Public ReadOnly Property TeplNaplVody As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(TeplNaplVody)))
            End Get
        End Property
        Public ReadOnly Property VystupnaTeplota As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(VystupnaTeplota)))
            End Get
        End Property
        Public ReadOnly Property DruhPaliva As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DruhPaliva)))
            End Get
        End Property
        Public ReadOnly Property PlastObjem As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PlastObjem)))
            End Get
        End Property
        Public ReadOnly Property PlastNajvPracTlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PlastNajvPracTlak)))
            End Get
        End Property
        Public ReadOnly Property PlastSkusobnyTlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PlastSkusobnyTlak)))
            End Get
        End Property
        Public ReadOnly Property PlastPracTeplotaNajnizsia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PlastPracTeplotaNajnizsia)))
            End Get
        End Property
        Public ReadOnly Property PlastPracTeplotaNajvyssia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PlastPracTeplotaNajvyssia)))
            End Get
        End Property
        Public ReadOnly Property PotSysNajnPracPretlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysNajnPracPretlak)))
            End Get
        End Property
        Public ReadOnly Property PotSysNajvPracTeplota As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysNajvPracTeplota)))
            End Get
        End Property
        Public ReadOnly Property PotSysSkusPretlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysSkusPretlak)))
            End Get
        End Property
        Public ReadOnly Property PotSysVypocPretlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysVypocPretlak)))
            End Get
        End Property
        Public ReadOnly Property PotSysMenovitaSvetlost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysMenovitaSvetlost)))
            End Get
        End Property
        Public ReadOnly Property PotSysVykonCerpadla As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysVykonCerpadla)))
            End Get
        End Property
        Public ReadOnly Property PotSysPracovnaLatka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysPracovnaLatka)))
            End Get
        End Property
        Public ReadOnly Property PotSysDlzkaPotrubia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PotSysDlzkaPotrubia)))
            End Get
        End Property
        Public ReadOnly Property BezpecnostnePrislusenstvo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BezpecnostnePrislusenstvo)))
            End Get
        End Property
        Public ReadOnly Property BezPrislusenstvo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BezPrislusenstvo)))
            End Get
        End Property
        ''' <summary>
        ''' The three alias properties get operands too, so filters can use them directly. Because
        ''' they are PersistentAlias members, XPO expands them into their criteria when it builds
        ''' the query.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(TrebaPrehliadku)))
            End Get
        End Property
        Public ReadOnly Property PrevadzkySchopne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PrevadzkySchopne)))
            End Get
        End Property
        Public ReadOnly Property BliziSaPrehliadka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BliziSaPrehliadka)))
            End Get
        End Property
        ''' <summary>
        ''' This returns the referenced type's FieldsClass instead of a bare operand. Callers can
        ''' then chain Fields.DruhZariadeniaTlakove and one of that type's members into a single
        ''' path through the reference.
        ''' </summary>
        Public ReadOnly Property DruhZariadeniaTlakove As tDruhZariadeniaTlakove.FieldsClass
            Get
                Return New tDruhZariadeniaTlakove.FieldsClass(GetNestedName(NameOf(DruhZariadeniaTlakove)))
            End Get
        End Property
        ''' <summary>
        ''' An operand on the collection property. It can anchor aggregate criteria of the same
        ''' shape as the Exists tests used by the alias properties above.
        ''' </summary>
        Public ReadOnly Property Prehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Prehliadky)))
            End Get
        End Property
        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Obrazky)))
            End Get
        End Property
        Public ReadOnly Property DefiniciePrehliadok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DefiniciePrehliadok)))
            End Get
        End Property
        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName(NameOf(ZariadenieElektricke)))
            End Get
        End Property

        ''' <summary>
        ''' The parameterless constructor produces the root instance used by the Shared Fields
        ''' property, where member names are not prefixed.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Used when another FieldsClass nests this one. propertyName becomes the prefix that
        ''' GetNestedName puts in front of each member name here.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
    End Class


End Class


#End Region
