' Maps one gas-type dedicated technical device to the database through XPO, adding many technical
' parameters, picture and inspection links, and inspection-status flags to what tZariadenie
' already holds. The constructor registers a validator and, when NovyZaznam is True, marks the
' record as suitable for operation. TrebaPrehliadku, PrevadzkySchopne and BliziSaPrehliadka are
' not stored; each evaluates a criteria expression over the Prehliadky collection, and
' PrevadzkySchopne also reads VyhovujePrevadzke. OnSaving stamps the record as a gas VTZ and
' copies UmiestnenieObjekt into Umiestnenie just before the base save logic runs. FieldsClass
' exposes typed criteria operands for these members, including paths through the two referenced
' device types.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Vyhradné technické zariadenie - Plynové
''' </summary>
<Aplikacia(eAplikaciaTyp.Firemna)>
<NazovTabulky("Plynové zariadenie", "Plynové zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny)>
<Persistent>
Public Class tVtzZariadeniePlynove
    Inherits tZariadenie
    Implements IVtzZariadenie

    ''' <summary>
    ''' EditForm and GridForm are Shared, so one value serves every instance of the class, and
    ''' NonPersistent keeps XPO from mapping them to columns; nothing in this class assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun rather than a plain XPO session, because its
    ''' AplikaciaData is handed to the validator created here.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tVtzZariadeniePlynoveValidator is built on every construction. It is passed
        ' through ValidatorGlobal.PridajValidator, and whatever that call returns becomes this
        ' object's validator through InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tVtzZariadeniePlynoveValidator(session.AplikaciaData)))
        ' Only a record flagged by NovyZaznam is defaulted to suitable for operation. This matters
        ' for PrevadzkySchopne: a new device with no overdue inspections evaluates to true without
        ' the user touching VyhovujePrevadzke.
        If NovyZaznam = True Then VyhovujePrevadzke = True
    End Sub

    ''' <summary>
    ''' Aggregated makes XPO treat the referenced tObrazok as owned by this device, so it is handled
    ''' together with its owner. This single reference is separate from the Obrazky collection
    ''' further down.
    ''' </summary>
    <Aggregated>
    <ShowInGrid(InGrid.ROGridIntelligent)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    Public Property ObrazokZariadenia() As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set(ByVal value As tObrazok)
            ' Every setter in this class follows this pattern. SetPropertyValue writes the backing
            ' field and raises the change notification that XPO uses to mark the object dirty. The
            ' string argument must match the property name exactly, or the change is reported
            ' under the wrong member.
            SetPropertyValue(Of tObrazok)("ObrazokZariadenia", _obrazokZariadenia, value)
        End Set
    End Property
    Private _obrazokZariadenia As tObrazok

    ''' <summary>
    ''' PopisStavu carries no Size attribute, so its column length is the XPO default for strings
    ''' rather than an explicit limit.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu() As String
        Get
            Return _PopisStavu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopisStavu", _PopisStavu, value)
        End Set
    End Property
    Private _PopisStavu As String

    ''' <summary>
    ''' Size(30) sets the length of the database column that XPO creates for this string, so it caps
    ''' how much text can be stored.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "DruhPlynu", "Druh plynu")>
    Public Property DruhPlynu As String
        Get
            Return _druhPlynu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DruhPlynu", _druhPlynu, value)
        End Set
    End Property
    Private _druhPlynu As String

    ''' <summary>
    ''' Decimal properties start at 0, so a parameter that was never filled in reads as 0 and cannot
    ''' be told apart from a real zero. GroupField places this one, and the others marked the same
    ''' way, under the "Technické parametre" group.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PretlakPlynu", "Pretlak plynu (kPa)")>
    Public Property PretlakPlynu() As Decimal
        Get
            Return _pretlakPlynu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PretlakPlynu", _pretlakPlynu, value)
        End Set
    End Property
    Private _pretlakPlynu As Decimal

    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrietokPlynu", "Prietok plynu (m3/h)")>
    Public Property PrietokPlynu() As Decimal
        Get
            Return _prietokPlynu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrietokPlynu", _prietokPlynu, value)
        End Set
    End Property
    Private _prietokPlynu As Decimal

    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Prikon", "Príkon (kW)")>
    Public Property Prikon() As Decimal
        Get
            Return _prikon
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prikon", _prikon, value)
        End Set
    End Property
    Private _prikon As Decimal

    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Vykon", "Výkon (kW)")>
    Public Property Vykon() As Decimal
        Get
            Return _vykon
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vykon", _vykon, value)
        End Set
    End Property
    Private _vykon As Decimal

    ''' <summary>
    ''' Units come only from the captions: PripajTlak is labelled in mbar, while PretlakPlynu and
    ''' several others are labelled in kPa. No value in this class is converted between them.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PripajTlak", "Pripájací tlak (mbar)")>
    Public Property PripajTlak() As Decimal
        Get
            Return _pripajTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PripajTlak", _pripajTlak, value)
        End Set
    End Property
    Private _pripajTlak As Decimal

    ''' <summary>
    ''' SpotrebaPlynu shares the "Technické parametre" group with the power fields above. Its
    ''' caption gives no unit, so the number is stored exactly as entered.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Vykon", "Spotreba plynu")>
    Public Property SpotrebaPlynu() As Decimal
        Get
            Return _spotrebaPlynu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SpotrebaPlynu", _spotrebaPlynu, value)
        End Set
    End Property
    Private _spotrebaPlynu As Decimal

    ''' <summary>
    ''' A 30-character column holds the consumer category as free text; no list or lookup type
    ''' restricts its values here.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "KategoriaSpotrebica", "Kategória spotrebiča")>
    Public Property KategoriaSpotrebica() As String
        Get
            Return _kategoriaSpotrebica
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KategoriaSpotrebica", _kategoriaSpotrebica, value)
        End Set
    End Property
    Private _kategoriaSpotrebica As String

    ''' <summary>
    ''' The flue-gas exhaust description allows up to 250 characters in its column.
    ''' </summary>
    <Size(250)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VyhotOdvodSpalin", "Vyhotovenie odvodu spalín")>
    Public Property VyhotOdvodSpalin() As String
        Get
            Return _vyhotOdvodSpalin
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VyhotOdvodSpalin", _vyhotOdvodSpalin, value)
        End Set
    End Property
    Private _vyhotOdvodSpalin As String

    ''' <summary>
    ''' NajPracTlak and the pipeline fields that follow have no GroupField attribute, so they sit
    ''' outside the "Technické parametre" group even though they are numeric parameters.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "NajPracTlak", "Najvyšsí pracovný tlak")>
    Public Property NajPracTlak() As Decimal
        Get
            Return _najPracTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NajPracTlak", _najPracTlak, value)
        End Set
    End Property
    Private _najPracTlak As Decimal

    ''' <summary>
    ''' MaterialPotrubia is free text with a 250-character column.
    ''' </summary>
    <Size(250)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VonkajsiPriemer", "Materiál potrubia")>
    Public Property MaterialPotrubia() As String
        Get
            Return _materialPotrubia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MaterialPotrubia", _materialPotrubia, value)
        End Set
    End Property
    Private _materialPotrubia As String

    ''' <summary>
    ''' VonkajsiPriemer is stored as a string of up to 30 characters rather than a decimal, so it
    ''' can hold a value with units or several diameters.
    ''' </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VonkajsiPriemer", "Vonkajší priemer")>
    Public Property VonkajsiPriemer() As String
        Get
            Return _vonkajsiPriemer
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VonkajsiPriemer", _vonkajsiPriemer, value)
        End Set
    End Property
    Private _vonkajsiPriemer As String

    ''' <summary>
    ''' ZacKonUseku gets the widest string column in the class, 500 characters, for describing where
    ''' the section starts and ends.
    ''' </summary>
    <Size(500)>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "ZacKonUseku", "Zaciatok a koniec úseku")>
    Public Property ZacKonUseku() As String
        Get
            Return _zacKonUseku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ZacKonUseku", _zacKonUseku, value)
        End Set
    End Property
    Private _zacKonUseku As String

    ''' <summary>
    ''' VstupnyTlak and VystupnyTlak are plain decimals. No rule here ties them to each other or to
    ''' MaxDovolTlak.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VstupnyTlak", "Vstupný tlak")>
    Public Property VstupnyTlak() As Decimal
        Get
            Return _vstupnyTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VstupnyTlak", _vstupnyTlak, value)
        End Set
    End Property
    Private _vstupnyTlak As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VystupnyTlak", "Výstupný tlak")>
    Public Property VystupnyTlak() As Decimal
        Get
            Return _vystupnyTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VystupnyTlak", _vystupnyTlak, value)
        End Set
    End Property
    Private _vystupnyTlak As Decimal

    ''' <summary>
    ''' MaxDovolTlak is an independent stored value. Nothing in this class checks the inlet or
    ''' outlet pressure against it.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", " MaxDovolTlak", "Max. dovolený tlak")>
    Public Property MaxDovolTlak() As Decimal
        Get
            Return _maxDovolTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MaxDovolTlak", _maxDovolTlak, value)
        End Set
    End Property
    Private _maxDovolTlak As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Prietok", "Prietok")>
    Public Property Prietok() As Decimal
        Get
            Return _prietok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prietok", _prietok, value)
        End Set
    End Property
    Private _prietok As Decimal

    ''' <summary>
    ''' DN is a string column limited to 30 characters; the Size attribute sits on the same
    ''' attribute line as the caption.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "DN", "DN"), Size(30)>
    Public Property DN() As String
        Get
            Return _DN
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DN", _DN, value)
        End Set
    End Property
    Private _DN As String

    ''' <summary>
    ''' PocPripFlias is typed Decimal, so a fractional cylinder count would be accepted. Nothing in
    ''' this class limits it to whole numbers.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PocPripFlias", "Počet pripojených fliaš")>
    Public Property PocPripFlias() As Decimal
        Get
            Return _pocPripFlias
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PocPripFlias", _pocPripFlias, value)
        End Set
    End Property
    Private _pocPripFlias As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VelkostFlias", "Velkosť fliaš")>
    Public Property VelkostFlias() As Decimal
        Get
            Return _velkostFlias
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VelkostFlias", _velkostFlias, value)
        End Set
    End Property
    Private _velkostFlias As Decimal

    ''' <summary>
    ''' The station fields VykonStanice, StanVstupTlak and StanVystTlak are kept apart from the
    ''' pipeline VstupnyTlak and VystupnyTlak, although their captions match.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VykonStanice", "Výkon stanice")>
    Public Property VykonStanice() As Decimal
        Get
            Return _vykonStanice
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VykonStanice", _vykonStanice, value)
        End Set
    End Property
    Private _vykonStanice As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "StanVstupTlak", "Vstupný tlak")>
    Public Property StanVstupTlak() As Decimal
        Get
            Return _stanVstupTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("StanVstupTlak", _stanVstupTlak, value)
        End Set
    End Property
    Private _stanVstupTlak As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "StanVystTlak", "Výstupný tlak")>
    Public Property StanVystTlak() As Decimal
        Get
            Return _stanVystTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("StanVystTlak", _stanVystTlak, value)
        End Set
    End Property
    Private _stanVystTlak As Decimal

    ''' <summary>
    ''' Dĺžka plynovodu v metroch
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "DlzkaPlynovodu", "Dĺžka plynovodu (m)")>
    Public Property DlzkaPlynovodu() As Decimal
        Get
            Return _dlzkaPlynovodu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DlzkaPlynovodu", _dlzkaPlynovodu, value)
        End Set
    End Property
    Private _dlzkaPlynovodu As Decimal

    ''' <summary>
    ''' Obsah chladiva v kilogramoch
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <GroupField("Technické parametre")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "ObsahChladiva", "Obsah chladiva (kg)")>
    Public Property ObsahChladiva() As Decimal
        Get
            Return _obsahChladiva
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ObsahChladiva", _obsahChladiva, value)
        End Set
    End Property
    Private _obsahChladiva As Decimal

    ''' <summary>
    ''' This is the one-to-many side of the "ZariadeniePlynove-Prehliadka" association. XPO pairs it
    ''' with the member of tPrehliadka that carries the same association name, so renaming either
    ''' side breaks the link. This collection also satisfies IVtzZariadenie.Prehliadky.
    ''' </summary>
    <Association("ZariadeniePlynove-Prehliadka", GetType(tPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            ' GetCollection returns the XPO collection for the association. CType then requires it
            ' to be an XPCollectionSun, or the getter throws InvalidCastException.
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The alias is true when at least one linked inspection has a Termin earlier than now and no
    ''' Datum. For example, a Termin of yesterday with an empty Datum gives true, and once a Datum
    ''' is filled in that inspection no longer counts. An empty collection gives false. A Termin
    ''' exactly equal to now does not count, because the comparison is strict.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' EvaluateAlias runs the PersistentAlias expression for this object, and DirectCast
            ' assumes the result is a boxed Boolean. Because the value is an alias and not a
            ' column, it can also appear in criteria built from Fields.TrebaPrehliadku.
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' The expression is true only when no inspection is overdue by the TrebaPrehliadku rule and
    ''' VyhovujePrevadzke is True. For example, VyhovujePrevadzke True with one inspection whose
    ''' Termin is last week and whose Datum is empty gives false. Filling in that Datum changes the
    ''' result to true.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' The alias is true when an undone inspection falls before now plus UpozornovatDni days. For
    ''' example, with UpozornovatDni set to 30, a Termin 20 days ahead with no Datum gives true,
    ''' while a Termin 40 days ahead does not. If UpozornovatDni is not negative, overdue
    ''' inspections also satisfy the condition.
    ''' </summary>
    <ShowInGrid(InGrid.ROGridIntelligent)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            ' The result is computed on each read, so it moves as Now() advances, even when no
            ' data has changed.
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' The reference to tDruhZariadeniaPlynove is stored as a persistent link to that object.
    ''' FieldsClass.DruhZariadeniaPlynove lets criteria reach the referenced object's own fields.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "DruhZariadeniaPlynove", "Druh zariadenia")>
    Public Property DruhZariadeniaPlynove() As tDruhZariadeniaPlynove
        Get
            Return _druhZariadeniaPlynove
        End Get
        Set(value As tDruhZariadeniaPlynove)
            SetPropertyValue(Of tDruhZariadeniaPlynove)("DruhZariadeniaPlynove", _druhZariadeniaPlynove, value)
        End Set
    End Property
    Private _druhZariadeniaPlynove As tDruhZariadeniaPlynove

    ''' <summary>
    ''' A gas device may point to one tVtzZariadenieElektricke. The reference is persistent, and
    ''' FieldsClass.ZariadenieElektricke returns that type's FieldsClass for criteria built across
    ''' the link.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ZariadenieElektricke", "Zariadenie elektrické"), Size(15)>
    Public Property ZariadenieElektricke() As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(value As tVtzZariadenieElektricke)
            SetPropertyValue(Of tVtzZariadenieElektricke)("ZariadenieElektricke", _zariadenieElektricke, value)
        End Set
    End Property
    Private _zariadenieElektricke As tVtzZariadenieElektricke

    ''' <summary>
    ''' VyhovujePrevadzke is the only stored input to PrevadzkySchopne. The constructor sets it to
    ''' True for new records, and after that it changes only through this setter.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property
    Private _vyhovujePrevadzke As Boolean

    ''' <summary>
    ''' The boiler block (Vykon80a60St through VystupnaTeplotaPary) uses the VB auto-named Value
    ''' parameter in its setters, with the same SetPropertyValue behaviour as the explicit setters
    ''' above.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Vykon80a60St", "Výkon kotla pri 80/60 °C (kW)")>
    <GroupField("Technické parametre")>
    Public Property Vykon80a60St() As Decimal
        Get
            Return _Vykon80a60St
        End Get
        Set
            SetPropertyValue(Of Decimal)("Vykon80a60St", _Vykon80a60St, Value)
        End Set
    End Property
    Private _Vykon80a60St As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Vykon40a30St", "Výkon kotla pri 40/30 °C (kW)")>
    <GroupField("Technické parametre")>
    Public Property Vykon40a30St() As Decimal
        Get
            Return _Vykon40a30St
        End Get
        Set
            SetPropertyValue(Of Decimal)("Vykon40a30St", _Vykon40a30St, Value)
        End Set
    End Property
    Private _Vykon40a30St As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "MnozVyrobPary", "Množstvo vyrobenej pary (t/hod)")>
    <GroupField("Technické parametre")>
    Public Property MnozVyrobPary() As Decimal
        Get
            Return _MnozVyrobPary
        End Get
        Set
            SetPropertyValue(Of Decimal)("MnozVyrobPary", _MnozVyrobPary, Value)
        End Set
    End Property
    Private _MnozVyrobPary As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "ElPrikonKotla", "El. príkon kotla (W)")>
    <GroupField("Technické parametre")>
    Public Property ElPrikonKotla() As Decimal
        Get
            Return _ElPrikonKotla
        End Get
        Set
            SetPropertyValue(Of Decimal)("ElPrikonKotla", _ElPrikonKotla, Value)
        End Set
    End Property
    Private _ElPrikonKotla As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "MaxPrevTlak", "Max. prev. tlak (kPa)")>
    <GroupField("Technické parametre")>
    Public Property MaxPrevTlak() As Decimal
        Get
            Return _MaxPrevTlak
        End Get
        Set
            SetPropertyValue(Of Decimal)("MaxPrevTlak", _MaxPrevTlak, Value)
        End Set
    End Property
    Private _MaxPrevTlak As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "MaxPrevTeplota", "Max. prev. teplota (°C)")>
    <GroupField("Technické parametre")>
    Public Property MaxPrevTeplota() As Decimal
        Get
            Return _MaxPrevTeplota
        End Get
        Set
            SetPropertyValue(Of Decimal)("MaxPrevTeplota", _MaxPrevTeplota, Value)
        End Set
    End Property
    Private _MaxPrevTeplota As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "MinTeplotaNapVody", "Min. teplota napájacej vody (°C)")>
    <GroupField("Technické parametre")>
    Public Property MinTeplotaNapVody() As Decimal
        Get
            Return _MinTeplotaNapVody
        End Get
        Set
            SetPropertyValue(Of Decimal)("MinTeplotaNapVody", _MinTeplotaNapVody, Value)
        End Set
    End Property
    Private _MinTeplotaNapVody As Decimal

    ''' <summary>
    ''' VystupnaTeplotaPary is a separate column from MinTeplotaNapVody, even though both show the
    ''' same caption, so the property name is the only way to tell them apart in code.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VystupnaTeplotaPary", "Min. teplota napájacej vody (°C)")>
    <GroupField("Technické parametre")>
    Public Property VystupnaTeplotaPary() As Decimal
        Get
            Return _VystupnaTeplotaPary
        End Get
        Set
            SetPropertyValue(Of Decimal)("VystupnaTeplotaPary", _VystupnaTeplotaPary, Value)
        End Set
    End Property
    Private _VystupnaTeplotaPary As Decimal

    ''' <summary>
    ''' PracovneMedium, Palivo and DruhZemnehoPlynu are enum-typed. Unlike their neighbours, they
    ''' have no ShowInGrid or DXDisplayName attribute. Each is persisted through its enum type and
    ''' starts at that enum's zero value.
    ''' </summary>
    <GroupField("Technické parametre")>
    Public Property PracovneMedium() As EnumPracovneMedium
        Get
            Return _PracovneMedium
        End Get
        Set(value As EnumPracovneMedium)
            SetPropertyValue(Of EnumPracovneMedium)("PracovneMedium", _PracovneMedium, value)
        End Set
    End Property
    Private _PracovneMedium As EnumPracovneMedium

    ''' <summary>
    ''' Objem is the vessel volume, stored as a Decimal with its unit given in the caption.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Objem", "Objem (lit.)")>
    <GroupField("Technické parametre")>
    Public Property Objem() As Decimal
        Get
            Return _Objem
        End Get
        Set
            SetPropertyValue(Of Decimal)("Objem", _Objem, Value)
        End Set
    End Property
    Private _Objem As Decimal

    <GroupField("Technické parametre")>
    Public Property Palivo() As EnumPalivo
        Get
            Return _Palivo
        End Get
        Set(value As EnumPalivo)
            SetPropertyValue(Of EnumPalivo)("Palivo", _Palivo, value)
        End Set
    End Property
    Private _Palivo As EnumPalivo

    ''' <summary>
    ''' TlakPlynuNadoby, Istenie and PrevTlak are independent decimals. No code here compares the
    ''' operating pressure with the relief-valve setting.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "TlakPlynuNadoby", "Tlak plynu (nádoby) (kPa)")>
    <GroupField("Technické parametre")>
    Public Property TlakPlynuNadoby() As Decimal
        Get
            Return _TlakPlynuNadoby
        End Get
        Set
            SetPropertyValue(Of Decimal)("TlakPlynuNadoby", _TlakPlynuNadoby, Value)
        End Set
    End Property
    Private _TlakPlynuNadoby As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Istenie", "Istenie (poistný ventil) (kPa)")>
    <GroupField("Technické parametre")>
    Public Property Istenie() As Decimal
        Get
            Return _Istenie
        End Get
        Set
            SetPropertyValue(Of Decimal)("Istenie", _Istenie, Value)
        End Set
    End Property
    Private _Istenie As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrevTlak", "Prevádzkový tlak (kPa)")>
    <GroupField("Technické parametre")>
    Public Property PrevTlak() As Decimal
        Get
            Return _PrevTlak
        End Get
        Set
            SetPropertyValue(Of Decimal)("PrevTlak", _PrevTlak, Value)
        End Set
    End Property
    Private _PrevTlak As Decimal

    ''' <summary>
    ''' PrevTeplotaOd and PrevTeplotaDo describe an operating-temperature range, but nothing here
    ''' enforces that the lower bound stays at or below the upper one.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrevTeplotaOd", "Prevádzková teplota od (°C)")>
    <GroupField("Technické parametre")>
    Public Property PrevTeplotaOd() As Decimal
        Get
            Return _PrevTeplotaOd
        End Get
        Set
            SetPropertyValue(Of Decimal)("PrevTeplotaOd", _PrevTeplotaOd, Value)
        End Set
    End Property
    Private _PrevTeplotaOd As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrevTeplotaDo", "Prevádzková teplota do (°C)")>
    <GroupField("Technické parametre")>
    Public Property PrevTeplotaDo() As Decimal
        Get
            Return _PrevTeplotaDo
        End Get
        Set
            SetPropertyValue(Of Decimal)("PrevTeplotaDo", _PrevTeplotaDo, Value)
        End Set
    End Property
    Private _PrevTeplotaDo As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VstupnyPretlakPlynu", "Vstupný pretlak plynu (kPa)")>
    <GroupField("Technické parametre")>
    Public Property VstupnyPretlakPlynu() As Decimal
        Get
            Return _VstupnyPretlakPlynu
        End Get
        Set
            SetPropertyValue(Of Decimal)("VstupnyPretlakPlynu", _VstupnyPretlakPlynu, Value)
        End Set
    End Property
    Private _VstupnyPretlakPlynu As Decimal

    ''' <summary>
    ''' SkusobnyTlak is stored as entered, with no relation checked against PrevTlak or MaxPrevTlak.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "SkusobnyTlak", "Skúšobný tlak (kPa)")>
    <GroupField("Technické parametre")>
    Public Property SkusobnyTlak() As Decimal
        Get
            Return _SkusobnyTlak
        End Get
        Set
            SetPropertyValue(Of Decimal)("SkusobnyTlak", _SkusobnyTlak, Value)
        End Set
    End Property
    Private _SkusobnyTlak As Decimal

    <GroupField("Technické parametre")>
    Public Property DruhZemnehoPlynu() As EnumDruhZemnehoPlynu
        Get
            Return _DruhZemnehoPlynu
        End Get
        Set(value As EnumDruhZemnehoPlynu)
            SetPropertyValue(Of EnumDruhZemnehoPlynu)("DruhZemnehoPlynu", _DruhZemnehoPlynu, value)
        End Set
    End Property
    Private _DruhZemnehoPlynu As EnumDruhZemnehoPlynu

    ''' <summary>
    ''' MernaHmotnost and Vyhrevnost describe the gas itself and are plain decimals, unlike
    ''' VybusnaKoncentracia below.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "MernaHmotnost", "Merná hmotnosť (kg/Nm3)")>
    <GroupField("Technické parametre")>
    Public Property MernaHmotnost() As Decimal
        Get
            Return _MernaHmotnost
        End Get
        Set
            SetPropertyValue(Of Decimal)("MernaHmotnost", _MernaHmotnost, Value)
        End Set
    End Property
    Private _MernaHmotnost As Decimal

    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "Vyhrevnost", "Výhrevnosť (MJ/m3)")>
    <GroupField("Technické parametre")>
    Public Property Vyhrevnost() As Decimal
        Get
            Return _Vyhrevnost
        End Get
        Set
            SetPropertyValue(Of Decimal)("Vyhrevnost", _Vyhrevnost, Value)
        End Set
    End Property
    Private _Vyhrevnost As Decimal

    ''' <summary>
    ''' VybusnaKoncentracia is a 30-character string rather than a number, so it can hold a range;
    ''' it cannot be compared numerically in criteria.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "VybusnaKoncentracia", "Výbušná koncentrácia (%)"), Size(30)>
    <GroupField("Technické parametre")>
    Public Property VybusnaKoncentracia() As String
        Get
            Return _VybusnaKoncentracia
        End Get
        Set
            SetPropertyValue(Of String)("VybusnaKoncentracia", _VybusnaKoncentracia, Value)
        End Set
    End Property
    Private _VybusnaKoncentracia As String

    ''' <summary>
    ''' PrevadzkovyTlak is a 30-character string, while PrevTlak, with the same caption, is a
    ''' Decimal. The two are separate columns, so code must choose between them deliberately.
    ''' </summary>
    <ShowInGrid(InGrid.Grid)>
    <DXDisplayName(GetType(tVtzZariadeniePlynove), "EcoSunDataRes", "PrevadzkovyTlak", "Prevádzkový tlak (kPa)"), Size(30)>
    <GroupField("Technické parametre")>
    Public Property PrevadzkovyTlak() As String
        Get
            Return _PrevadzkovyTlak
        End Get
        Set
            SetPropertyValue(Of String)("PrevadzkovyTlak", _PrevadzkovyTlak, Value)
        End Set
    End Property
    Private _PrevadzkovyTlak As String

    ''' <summary>
    ''' The Obrazky collection is aggregated, so its tObrazok items are owned by this device.
    ''' tObrazok must declare the matching "ZariadeniePlynove-Obrazky" association end.
    ''' </summary>
    <Aggregated>
    <Association("ZariadeniePlynove-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Inspection definitions are aggregated under this device through the
    ''' "ZariadeniePlynove-Periodicita" association. The tDefiniciaPrehliadky side must use the same
    ''' association name.
    ''' </summary>
    <Aggregated>
    <Association("ZariadeniePlynove-Periodicita", GetType(tDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

#Region "Umiestnenie objektu"

    ''' <summary>
    ''' UmiestnenieObjekt holds the location object that OnSaving copies into the inherited
    ''' Umiestnenie.
    ''' </summary>
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(value As tUmiestnenie)
            ' Setting this value alone does not change Umiestnenie; the copy happens only when the
            ' object is saved.
            SetPropertyValue(Of tUmiestnenie)("UmiestnenieObjekt", _UmiestnenieObjekt, value)
        End Set
    End Property
    Private _UmiestnenieObjekt As tUmiestnenie

#End Region

#Region "FieldsClass"

    ''' <summary>
    ''' Fields is created lazily on first access and then shared by every caller as a single
    ''' FieldsClass instance for the class.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Object.ReferenceEquals checks the backing field for Nothing directly, without going
            ' through any equality operator the type might define.
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' FieldsClass inherits tZariadenie.FieldsClass, so operands for base-class members remain
    ''' available next to the gas-specific ones added here.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass

        ''' <summary>
        ''' The parameterless constructor describes fields of this class itself, with no leading
        ''' path.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The constructor that takes propertyName lets another class's FieldsClass reach this one
        ''' through a reference property. GetNestedName then uses that name in the operands it
        ''' builds.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Only some members expose a FieldName constant, for code that needs the raw member name
        ''' instead of an operand.
        ''' </summary>
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                ' Each read creates a new OperandProperty. Callers may combine operands into
                ' criteria without affecting later reads.
                Return New OperandProperty(MyBase.GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operand for the stored VyhovujePrevadzke flag, the value PrevadzkySchopne combines with
        ''' the inspection check.
        ''' </summary>
        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public Const DruhPlynuFieldName As String = "DruhPlynu"
        Public ReadOnly Property DruhPlynu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(DruhPlynuFieldName))
            End Get
        End Property

        Public ReadOnly Property PretlakPlynu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PretlakPlynu"))
            End Get
        End Property
        Public ReadOnly Property PrietokPlynu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrietokPlynu"))
            End Get
        End Property
        Public ReadOnly Property Vykon As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Vykon"))
            End Get
        End Property
        Public ReadOnly Property Prikon As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Prikon"))
            End Get
        End Property
        Public ReadOnly Property DlzkaPlynovodu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("DlzkaPlynovodu"))
            End Get
        End Property
        Public ReadOnly Property ObsahChladiva As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("ObsahChladiva"))
            End Get
        End Property
        Public ReadOnly Property Vykon80a60St As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Vykon80a60St"))
            End Get
        End Property
        Public ReadOnly Property Vykon40a30St As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Vykon40a30St"))
            End Get
        End Property
        Public ReadOnly Property MnozVyrobPary As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("MnozVyrobPary"))
            End Get
        End Property
        Public ReadOnly Property ElPrikonKotla As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("ElPrikonKotla"))
            End Get
        End Property
        Public ReadOnly Property MaxPrevTlak As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("MaxPrevTlak"))
            End Get
        End Property
        Public ReadOnly Property MaxPrevTeplota As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("MaxPrevTeplota"))
            End Get
        End Property
        Public ReadOnly Property MinTeplotaNapVody As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("MinTeplotaNapVody"))
            End Get
        End Property

        Public ReadOnly Property VystupnaTeplotaPary As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("VystupnaTeplotaPary"))
            End Get
        End Property
        Public ReadOnly Property PracovneMedium As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PracovneMedium"))
            End Get
        End Property
        Public ReadOnly Property Objem As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Objem"))
            End Get
        End Property
        Public ReadOnly Property Palivo As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Palivo"))
            End Get
        End Property
        Public ReadOnly Property TlakPlynuNadoby As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("TlakPlynuNadoby"))
            End Get
        End Property
        Public ReadOnly Property Istenie As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("Istenie"))
            End Get
        End Property
        Public ReadOnly Property PrevTlak As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrevTlak"))
            End Get
        End Property
        Public ReadOnly Property PrevTeplotaOd As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrevTeplotaOd"))
            End Get
        End Property
        Public ReadOnly Property PrevTeplotaDo As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrevTeplotaDo"))
            End Get
        End Property
        Public ReadOnly Property VstupnyPretlakPlynu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("VstupnyPretlakPlynu"))
            End Get
        End Property
        Public ReadOnly Property SkusobnyTlak As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("SkusobnyTlak"))
            End Get
        End Property

        ''' <summary>
        ''' TrebaPrehliadku and PrevadzkySchopne are aliases rather than columns, but operands built
        ''' on their names can still appear in criteria because XPO expands PersistentAlias
        ''' expressions.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("TrebaPrehliadku"))
            End Get
        End Property
        Public ReadOnly Property PrevadzkySchopne As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName("PrevadzkySchopne"))
            End Get
        End Property
        ''' <summary>
        ''' This returns the referenced type's FieldsClass instead of a plain operand. Criteria can
        ''' therefore step into tDruhZariadeniaPlynove members from this device.
        ''' </summary>
        Public ReadOnly Property DruhZariadeniaPlynove As tDruhZariadeniaPlynove.FieldsClass
            Get
                Return New tDruhZariadeniaPlynove.FieldsClass(MyBase.GetNestedName("DruhZariadeniaPlynove"))
            End Get
        End Property
        ''' <summary>
        ''' The operands for Obrazky, Prehliadky and DefiniciePrehliadok name whole collections.
        ''' They can be used with collection criteria such as the Exists() form in the aliases
        ''' above.
        ''' </summary>
        Public Const ObrazkyFieldName As String = "Obrazky"
        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public Const PrehliadkyFieldName As String = "Prehliadky"
        Public ReadOnly Property Prehliadky As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(PrehliadkyFieldName))
            End Get
        End Property

        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"
        Public ReadOnly Property DefiniciePrehliadok As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(DefiniciePrehliadokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Like DruhZariadeniaPlynove, this continues the criteria path into the FieldsClass of
        ''' tVtzZariadenieElektricke.
        ''' </summary>
        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(MyBase.GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        ''' <summary>
        ''' This group calls GetNestedName without the MyBase qualifier and spells out the full
        ''' OperandProperty namespace, but it builds the same kind of operand as the members above.
        ''' </summary>
        Public ReadOnly Property DruhZemnehoPlynu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhZemnehoPlynu"))
            End Get
        End Property

        Public ReadOnly Property MernaHmotnost As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MernaHmotnost"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkovyTlak As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PrevadzkovyTlak"))
            End Get
        End Property

        Public ReadOnly Property VybusnaKoncentracia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VybusnaKoncentracia"))
            End Get
        End Property

        Public ReadOnly Property Vyhrevnost As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Vyhrevnost"))
            End Get
        End Property
    End Class

#End Region

    ''' <summary>
    ''' OnSaving prepares classification and location data before the base save logic runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' When AplikacnaLogikaVypnuta is True, none of the stamping below happens. Only the base
        ' logic runs, so Vtz, DruhVtz and Umiestnenie keep whatever values they already had.
        If AplikacnaLogikaVypnuta = True Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' Every save with application logic enabled forces Vtz to True and DruhVtz to Plynové.
        ' Values set elsewhere for these two members are overwritten here.
        Vtz = True
        DruhVtz = EnumDruhVTZ.Plynové
        ' The location is copied only when UmiestnenieObjekt is set. Clearing UmiestnenieObjekt
        ' therefore leaves the earlier Umiestnenie in place instead of clearing it.
        If UmiestnenieObjekt Is Nothing = False Then Umiestnenie = UmiestnenieObjekt
        ' The base call comes last so that the base save logic sees the values stamped above
        ' within the same save.
        MyBase.OnSaving()
    End Sub


End Class
