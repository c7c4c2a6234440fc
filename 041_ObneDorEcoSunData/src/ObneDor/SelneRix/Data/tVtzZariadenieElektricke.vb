' Defines tVtzZariadenieElektricke, a persistent XPO business object derived from tZariadenie that
' holds one electrical device record and its related tPrehliadka, tObrazok, tDefiniciaPrehliadky
' and item collections. Plain properties store values through SetPropertyValue so that XPO tracks
' changes. TrebaPrehliadku, PrevadzkySchopne, BliziSaPrehliadka and PoslednaDokoncenaPrehliadka
' are PersistentAlias expressions over Prehliadky, so they can be evaluated in memory or used
' inside queries. The nested FieldsClass, reached through the shared Fields property, builds
' criteria operands for these members. OnSaving normalizes the custom network text and fills
' inherited flags before the base save runs, and ClearReferences adds handling for owned child
' objects.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Implements IVtzZariadenie, whose Prehliadky member is supplied by the Prehliadky collection
''' below. Every stored member follows one pattern: a private backing field plus a setter that calls
''' SetPropertyValue with the exact property name as a string, so renaming a property means changing
''' that string, the matching FieldsClass entry and any alias expression that mentions it.
''' </summary>
<Aplikacia(eAplikaciaTyp.Harmonogramy), NazovTabulky("Elektrické zariadenie", "Elektrické zariadenia"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), Persistent>
    Public Class tVtzZariadenieElektricke
        Inherits tZariadenie
        Implements IVtzZariadenie

        ''' <summary>
        ''' Shared Type slots, so a single value applies to every instance of the class; being
        ''' Shared and marked NonPersistent, they carry no per-record data.
        ''' </summary>
        <NonPersistent>
        Public Shared EditForm As Type
        <NonPersistent>
        Public Shared GridForm As Type

        ''' <summary>
        ''' Registers a validator on every construction, but sets the VyhovujePrevadzke default only
        ''' when NovyZaznam is true, so a record that already holds a value keeps it.
        ''' </summary>
        Public Sub New(ByVal session As UnitOfWorkSelneRix)
            MyBase.New(session)

            ' PridajValidator receives a new tVtzZariadenieElektrickeValidator built from the
            ' session's AplikaciaData, and whatever it returns is handed to InitValidator for this
            ' object.
            InitValidator(ValidatorGlobal.PridajValidator(New tVtzZariadenieElektrickeValidator(session.AplikaciaData)))

            ' Starting VyhovujePrevadzke at True means a fresh record reports PrevadzkySchopne as
            ' True until an overdue, undated tPrehliadka is linked to it.
            If NovyZaznam Then
                ' set the default values
                VyhovujePrevadzke = True

            End If
        End Sub

        Private _obrazokZariadenia As tObrazok

        ''' <summary>
        ''' Aggregated makes the referenced tObrazok owned by this record, so XPO deletes it
        ''' together with the device.
        ''' </summary>
        <Aggregated, ShowInGrid(InGrid.Nikde)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
        Public Property ObrazokZariadenia As tObrazok
            Get
                Return _obrazokZariadenia
            End Get
            Set(value As tObrazok)
                SetPropertyValue(Of tObrazok)("ObrazokZariadenia", _obrazokZariadenia, value)
            End Set
        End Property

        ''' <summary>
        ''' Carries no attributes, so it is stored with default mapping; FieldsClass still exposes
        ''' an operand for it.
        ''' </summary>
        Private _typZariadeniaElektricke As EnumTypCiselnika
        Public Property TypZariadeniaElektricke As EnumTypCiselnika
            Get
                Return _typZariadeniaElektricke
            End Get
            Set(value As EnumTypCiselnika)
                SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
            End Set
        End Property

        Private _PopisStavu As String
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "PopisStavu", "Popis stavu")>
        Public Property PopisStavu As String
            Get
                Return _PopisStavu
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("PopisStavu", _PopisStavu, value)
            End Set
        End Property

        Private _prikonVykon As Decimal
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "PrikonVykon", "Príkon (Výkon)")>
        Public Property PrikonVykon As Decimal
            Get
                Return _prikonVykon
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("PrikonVykon", _prikonVykon, value)
            End Set
        End Property

        Private _menoviteNapatie As Decimal
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "MenoviteNapatie", "Menovité napätie")>
        Public Property MenoviteNapatie As Decimal
            Get
                Return _menoviteNapatie
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("MenoviteNapatie", _menoviteNapatie, value)
            End Set
        End Property

        ''' <summary>
        ''' Starts at Nezadane, so a new record shows an empty SietovaSustavaText, and OnSaving
        ''' clears SietovaSustavaVlastna unless this is changed to Vlastne.
        ''' </summary>
        Private _sietovaSustava As EnumSietovaSustava = EnumSietovaSustava.Nezadane
        <ShowInGrid()> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "SietovaSustava", "Sieťová sústava")>
        Public Property SietovaSustava As EnumSietovaSustava
            Get
                Return _sietovaSustava
            End Get
            Set(value As EnumSietovaSustava)
                SetPropertyValue(Of EnumSietovaSustava)("SietovaSustava", _sietovaSustava, value)
            End Set
        End Property

        ''' <summary>
        ''' Only kept when SietovaSustava is Vlastne: OnSaving sets it to Nothing for any other
        ''' value and trims it otherwise. The column holds at most 250 characters.
        ''' </summary>
        Private _sietovaSustavaVlastna As String
        <ShowInGrid(), Size(250)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "SietovaSustavaVlastna", "Vlastná sieťová sústava")>
        Public Property SietovaSustavaVlastna As String
            Get
                Return _sietovaSustavaVlastna
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("SietovaSustavaVlastna", _sietovaSustavaVlastna, value)
            End Set
        End Property

        ''' <summary>
        ''' Display text computed on every read and never stored; it combines SietovaSustava and
        ''' SietovaSustavaVlastna.
        ''' </summary>
        <NonPersistent, ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "SietovaSustavaText", "Sieťová sústava")>
        Public ReadOnly Property SietovaSustavaText As String
            Get
                ' Nezadane gives an empty string, and Vlastne gives the custom text, or an empty
                ' string when that is Nothing. Every other value falls through to the enum member
                ' name with each underscore replaced by a hyphen, so a member named A_B_C would
                ' show as A-B-C.
                Select Case SietovaSustava
                    Case EnumSietovaSustava.Nezadane
                        Return String.Empty
                    Case EnumSietovaSustava.Vlastne
                        Return If(SietovaSustavaVlastna, String.Empty)
                End Select
                Return SietovaSustava.ToString.Replace("_", "-")
            End Get
        End Property

        Private _prud As Decimal
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Prud", "Prúd")>
        Public Property Prud As Decimal
            Get
                Return _prud
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("Prud", _prud, value)
            End Set
        End Property

        Private _krytie As String
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Krytie", "Krytie")>
        Public Property Krytie As String
            Get
                Return _krytie
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("Krytie", _krytie, value)
            End Set
        End Property

        Private _bleskSustava As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps this to an unbounded text column, unlike the 5-, 10-, 250-
        ''' and 500-character string limits used elsewhere in the class.
        ''' </summary>
        <ShowInGrid(InGrid.ElSpotrebic), Size(SizeAttribute.Unlimited)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "BleskSustava", "Bleskozvodná sústava")>
        Public Property BleskSustava As String
            Get
                Return _bleskSustava
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("BleskSustava", _bleskSustava, value)
            End Set
        End Property

        ''' <summary>
        ''' This field, like those of TriedaOchranySpotrebica, SposobNapajaniaSpotrebica and
        ''' SposobPouzivaniaSpotrebica, is initialized to Nezadane, so new records start from an
        ''' explicit unset member instead of relying on the enum's zero value.
        ''' </summary>
        Private _triedaLPS As EnumTriedaLPS = EnumTriedaLPS.Nezadane
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "TriedaLPS", "Trieda LPS")>
        Public Property TriedaLPS As EnumTriedaLPS
            Get
                Return _triedaLPS
            End Get
            Set(value As EnumTriedaLPS)
                SetPropertyValue(Of EnumTriedaLPS)("TriedaLPS", _triedaLPS, value)
            End Set
        End Property

        ''' <summary>
        ''' Size(5) caps the stored text at five characters, the same limit as TriedaOchrany;
        ''' neither of the two is shown in a grid.
        ''' </summary>
        Private _hladinaOchrany As String
        <Size(5)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "HladinaOchrany", "Hladina ochrany pre bleskozvody")>
        Public Property HladinaOchrany As String
            Get
                Return _hladinaOchrany
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("HladinaOchrany", _hladinaOchrany, value)
            End Set
        End Property

        ''' <summary>
        ''' New records default to Spotrebic rather than the enum's zero value.
        ''' </summary>
        Private _kategoriaSpotrebica As EnumKategoriaSpotrebica = EnumKategoriaSpotrebica.Spotrebic
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "KategoriaSpotrebica", "Kategória spotrebiča/náradia")>
        Public Property KategoriaSpotrebica As EnumKategoriaSpotrebica
            Get
                Return _kategoriaSpotrebica
            End Get
            Set(value As EnumKategoriaSpotrebica)
                SetPropertyValue(Of EnumKategoriaSpotrebica)("KategoriaSpotrebica", _kategoriaSpotrebica, value)
            End Set
        End Property

        Private _zodpovednaOsobaOddelenie As String
        <ShowInGrid(InGrid.ElSpotrebic), Size(250)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "ZodpovednaOsobaOddelenie", "Zodpovedná osoba/oddelenie")>
        Public Property ZodpovednaOsobaOddelenie As String
            Get
                Return _zodpovednaOsobaOddelenie
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("ZodpovednaOsobaOddelenie", _zodpovednaOsobaOddelenie, value)
            End Set
        End Property

        ''' <summary>
        ''' MenoviteNapatieSpotrebica, FrekvenciaSpotrebica and MenovityPrikonSpotrebica are
        ''' Integer, while MenovityPrudSpotrebica and DlzkaPrivoduSpotrebica are Decimal, so only
        ''' the latter two can hold fractional values.
        ''' </summary>
        Private _menoviteNapatieSpotrebica As Integer
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "MenoviteNapatieSpotrebica", "Menovité napätie spotrebiča/náradia (V)")>
        Public Property MenoviteNapatieSpotrebica As Integer
            Get
                Return _menoviteNapatieSpotrebica
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("MenoviteNapatieSpotrebica", _menoviteNapatieSpotrebica, value)
            End Set
        End Property

        ''' <summary>
        ''' Uses the same enumDruhPrudu type as DruhPrudu but is stored separately, and nothing in
        ''' this class keeps the two in step.
        ''' </summary>
        Private _druhPruduSpotrebica As enumDruhPrudu
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "DruhPruduSpotrebica", "Druh prúdu spotrebiča/náradia")>
        Public Property DruhPruduSpotrebica As enumDruhPrudu
            Get
                Return _druhPruduSpotrebica
            End Get
            Set(value As enumDruhPrudu)
                SetPropertyValue(Of enumDruhPrudu)("DruhPruduSpotrebica", _druhPruduSpotrebica, value)
            End Set
        End Property

        Private _frekvenciaSpotrebica As Integer
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "FrekvenciaSpotrebica", "Frekvencia spotrebiča/náradia (Hz)")>
        Public Property FrekvenciaSpotrebica As Integer
            Get
                Return _frekvenciaSpotrebica
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("FrekvenciaSpotrebica", _frekvenciaSpotrebica, value)
            End Set
        End Property

        Private _menovityPrikonSpotrebica As Integer
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "MenovityPrikonSpotrebica", "Menovitý príkon spotrebiča/náradia (W)")>
        Public Property MenovityPrikonSpotrebica As Integer
            Get
                Return _menovityPrikonSpotrebica
            End Get
            Set(value As Integer)
                SetPropertyValue(Of Integer)("MenovityPrikonSpotrebica", _menovityPrikonSpotrebica, value)
            End Set
        End Property

        Private _menovityPrudSpotrebica As Decimal
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "MenovityPrudSpotrebica", "Menovitý prúd spotrebiča/náradia (A)")>
        Public Property MenovityPrudSpotrebica As Decimal
            Get
                Return _menovityPrudSpotrebica
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("MenovityPrudSpotrebica", _menovityPrudSpotrebica, value)
            End Set
        End Property

        Private _triedaOchranySpotrebica As EnumTriedaOchranySpotrebica = EnumTriedaOchranySpotrebica.Nezadane
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "TriedaOchranySpotrebica", "Trieda ochrany spotrebiča/náradia")>
        Public Property TriedaOchranySpotrebica As EnumTriedaOchranySpotrebica
            Get
                Return _triedaOchranySpotrebica
            End Get
            Set(value As EnumTriedaOchranySpotrebica)
                SetPropertyValue(Of EnumTriedaOchranySpotrebica)("TriedaOchranySpotrebica", _triedaOchranySpotrebica, value)
            End Set
        End Property

        Private _krytieIPSpotrebica As String
        <ShowInGrid(InGrid.ElSpotrebic), Size(10)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "KrytieIPSpotrebica", "Krytie IP spotrebiča/náradia")>
        Public Property KrytieIPSpotrebica As String
            Get
                Return _krytieIPSpotrebica
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("KrytieIPSpotrebica", _krytieIPSpotrebica, value)
            End Set
        End Property

        Private _sposobNapajaniaSpotrebica As EnumSposobNapajaniaSpotrebica = EnumSposobNapajaniaSpotrebica.Nezadane
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "SposobNapajaniaSpotrebica", "Spôsob napájania spotrebiča/náradia")>
        Public Property SposobNapajaniaSpotrebica As EnumSposobNapajaniaSpotrebica
            Get
                Return _sposobNapajaniaSpotrebica
            End Get
            Set(value As EnumSposobNapajaniaSpotrebica)
                SetPropertyValue(Of EnumSposobNapajaniaSpotrebica)("SposobNapajaniaSpotrebica", _sposobNapajaniaSpotrebica, value)
            End Set
        End Property

        Private _sposobPouzivaniaSpotrebica As EnumSposobPouzivaniaSpotrebica = EnumSposobPouzivaniaSpotrebica.Nezadane
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "SposobPouzivaniaSpotrebica", "Spôsob používania spotrebiča/náradia")>
        Public Property SposobPouzivaniaSpotrebica As EnumSposobPouzivaniaSpotrebica
            Get
                Return _sposobPouzivaniaSpotrebica
            End Get
            Set(value As EnumSposobPouzivaniaSpotrebica)
                SetPropertyValue(Of EnumSposobPouzivaniaSpotrebica)("SposobPouzivaniaSpotrebica", _sposobPouzivaniaSpotrebica, value)
            End Set
        End Property

        Private _rezimAProstrediePouzivaniaSpotrebica As String
        <ShowInGrid(InGrid.ElSpotrebic), Size(250)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "RezimAProstrediePouzivaniaSpotrebica", "Režim a prostredie používania spotrebiča/náradia")>
        Public Property RezimAProstrediePouzivaniaSpotrebica As String
            Get
                Return _rezimAProstrediePouzivaniaSpotrebica
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("RezimAProstrediePouzivaniaSpotrebica", _rezimAProstrediePouzivaniaSpotrebica, value)
            End Set
        End Property

        Private _dlzkaPrivoduSpotrebica As Decimal
        <ShowInGrid(InGrid.ElSpotrebic), Size(13)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "DlzkaPrivoduSpotrebica", "Dĺžka prívodu spotrebiča/náradia (m)")>
        Public Property DlzkaPrivoduSpotrebica As Decimal
            Get
                Return _dlzkaPrivoduSpotrebica
            End Get
            Set(value As Decimal)
                SetPropertyValue(Of Decimal)("DlzkaPrivoduSpotrebica", _dlzkaPrivoduSpotrebica, value)
            End Set
        End Property

        Private _maVidlicuSpotrebica As Boolean
        <ShowInGrid(InGrid.ElSpotrebic)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "MaVidlicuSpotrebica", "Spotrebič/náradie má vidlicu")>
        Public Property MaVidlicuSpotrebica As Boolean
            Get
                Return _maVidlicuSpotrebica
            End Get
            Set(value As Boolean)
                SetPropertyValue(Of Boolean)("MaVidlicuSpotrebica", _maVidlicuSpotrebica, value)
            End Set
        End Property

        Private _triedaOchrany As String
        <Size(5)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "TriedaOchrany", "Trieda ochrany pre el. spotrebiče")>
        Public Property TriedaOchrany As String
            Get
                Return _triedaOchrany
            End Get
            Set(value As String)
                SetPropertyValue(Of String)("TriedaOchrany", _triedaOchrany, value)
            End Set
        End Property


        ''' <summary>
        ''' True when at least one linked tPrehliadka has a Termin earlier than the current time and
        ''' no Datum. For example, an entry due yesterday with Datum still empty makes this True;
        ''' filling in its Datum turns it back to False. Because it is a PersistentAlias, the same
        ''' expression can also be used in server-side filters.
        ''' </summary>
        <ShowInGrid(InGrid.ElSpotrebic), PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "TrebaPrehliadku", "Treba prehliadku")>
        Public ReadOnly Property TrebaPrehliadku As Boolean
            Get
                ' EvaluateAlias runs the alias expression against this object's loaded Prehliadky
                ' and returns an Object, which is converted to Boolean on return.
                Return EvaluateAlias("TrebaPrehliadku")
            End Get
        End Property

        ''' <summary>
        ''' Combines two conditions: no overdue entry without a Datum exists, and VyhovujePrevadzke
        ''' is True. For example, with VyhovujePrevadzke True and one entry due last week but
        ''' undated, the result is False; once that entry gets a Datum, it becomes True. The alias
        ''' refers to VyhovujePrevadzke by name, so renaming that property requires editing this
        ''' string.
        ''' </summary>
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "PrevadzkySchopne", "Prevadzky schopné"), ShowInGrid(InGrid.ElSpotrebic), PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
        Public ReadOnly Property PrevadzkySchopne As Boolean
            Get
                Return EvaluateAlias("PrevadzkySchopne")
            End Get
        End Property

        ''' <summary>
        ''' Like TrebaPrehliadku, but the cutoff is moved forward by UpozornovatDni days. With
        ''' UpozornovatDni = 14, an undated entry due in 10 days makes this True, while one due in
        ''' 20 days does not. Any already-overdue undated entry also satisfies the condition, so
        ''' this is True whenever TrebaPrehliadku is True.
        ''' </summary>
        <ShowInGrid(InGrid.ElSpotrebic), PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
        Public ReadOnly Property BliziSaPrehliadka As Boolean
            Get
                Return EvaluateAlias("BliziSaPrehliadka")
            End Get
        End Property


        Private _vyhovujePrevadzke As Boolean
        ''' <summary>
        ''' The display name resource is looked up under tZariadenie instead of this class, and
        ''' Persistent is stated explicitly. The field's value feeds the PrevadzkySchopne alias.
        ''' </summary>
        <ShowInGrid(InGrid.ElSpotrebic), DXDisplayName(GetType(tZariadenie), "SelneRixDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke"), Persistent()>
        Public Property VyhovujePrevadzke As Boolean
            Get
                Return _vyhovujePrevadzke
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue(Of Boolean)("VyhovujePrevadzke", _vyhovujePrevadzke, value)
            End Set
        End Property





        Private _privod As enumPrivod
        <ShowInGrid(InGrid.Vonkajsia)> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Privod", "Prívod")>
        Public Property Privod As enumPrivod
            Get
                Return _privod
            End Get
            Set(ByVal Value As enumPrivod)
                SetPropertyValue(Of enumPrivod)("Privod", _privod, Value)
            End Set
        End Property
        Private _druhPrudu As enumDruhPrudu
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "DruhPrudu", "Druh prúdu")>
        Public Property DruhPrudu As enumDruhPrudu
            Get
                Return _druhPrudu
            End Get
            Set(ByVal Value As enumDruhPrudu)
                SetPropertyValue(Of enumDruhPrudu)("DruhPrudu", _druhPrudu, Value)
            End Set
        End Property
        Private _frekvencia As Integer
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Frekvencia", "Frekvencia")>
        Public Property Frekvencia As Integer
            Get
                Return _frekvencia
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue(Of Integer)("Frekvencia", _frekvencia, Value)
            End Set
        End Property
        ''' <summary>
        ''' This and the following free-text members, through RozsahChranObjektu, are each limited
        ''' to 500 characters and carry no ShowInGrid attribute.
        ''' </summary>
        Private _ochranaZasah As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "OchranaZasah", "Ochrana pred zásahom elektrickým prúdom"), Size(500)>
        Public Property OchranaZasah As String
            Get
                Return _ochranaZasah
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("OchranaZasah", _ochranaZasah, Value)
            End Set
        End Property
        Private _vonkVplyv As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "VonkVplyv", "Vonkajšie vplyvy"), Size(500)>
        Public Property VonkVplyv As String
            Get
                Return _vonkVplyv
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("VonkVplyv", _vonkVplyv, Value)
            End Set
        End Property
        Private _hraniceInstal As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "HraniceInstal", "Hranice inštalácie"), Size(500)>
        Public Property HraniceInstal As String
            Get
                Return _hraniceInstal
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("HraniceInstal", _hraniceInstal, Value)
            End Set
        End Property
        Private _zachytSustava As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "ZachytSustava", "Zachytávacia sústava"), Size(500)>
        Public Property ZachytSustava As String
            Get
                Return _zachytSustava
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("ZachytSustava", _zachytSustava, Value)
            End Set
        End Property
        Private _zvody As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Zvody", "Zvody"), Size(500)>
        Public Property Zvody As String
            Get
                Return _zvody
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Zvody", _zvody, Value)
            End Set
        End Property
        ''' <summary>
        ''' The backing field is spelled _uzemSustatava, while the property and the name passed to
        ''' SetPropertyValue are UzemSustava; change tracking keys on the string, not on the field
        ''' name.
        ''' </summary>
        Private _uzemSustatava As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "UzemSustava", "Uzemňovacia sústava"), Size(500)>
        Public Property UzemSustava As String
            Get
                Return _uzemSustatava
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("UzemSustava", _uzemSustatava, Value)
            End Set
        End Property

        Private _rozsahChranObjektu As String
        <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "RozsahChranObjektu", "Rozsah chráneného objektu"), Size(500)>
        Public Property RozsahChranObjektu As String
            Get
                Return _rozsahChranObjektu
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("RozsahChranObjektu", _rozsahChranObjektu, Value)
            End Set
        End Property

        ''' <summary>
        ''' Computed in memory on every read with LINQ over Prehliadky, and never stored. Unlike the
        ''' aliases above, it decides what is unfinished by the Dokoncene flag rather than by an
        ''' empty Datum.
        ''' </summary>
        <ShowInGrid(InGrid.ElSpotrebic), NonPersistent> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "NajblizsiaPlanovanaPrehliadka", "Najbližšia plánovaná prehliadka")>
        Public ReadOnly Property NajblizsiaPlanovanaPrehliadka As tPrehliadka
            Get
                ' Picks the earliest entry whose Termin is strictly after now and which is not
                ' Dokoncene. For example, with unfinished entries due in 5 and 30 days, the one
                ' due in 5 days is returned.
                Dim prehliadka = Prehliadky.Cast(Of tPrehliadka).Where(Function(p) p.Termin > Date.Now AndAlso Not p.Dokoncene).OrderBy(Function(p) p.Termin).FirstOrDefault()
                If prehliadka IsNot Nothing Then
                    Return prehliadka
                Else
                    ' When no future unfinished entry exists, this falls back to the entry with
                    ' the latest Termin, whether past or finished. An empty collection yields
                    ' Nothing.
                    Return Prehliadky.Cast(Of tPrehliadka).OrderByDescending(Function(p) p.Termin).FirstOrDefault()
                End If
            End Get
        End Property

        ''' <summary>
        ''' When Prehliadky is non-empty and any entry is Dokoncene, this picks the entry that is
        ''' Dokoncene and whose Datum equals the maximum Datum taken over the whole collection, not
        ''' only the finished entries. When none is Dokoncene, it picks the entry with that maximum
        ''' Datum. When the collection is empty, it looks across all tPrehliadka objects for the one
        ''' whose Zadanie equals the literal text in the expression.
        ''' </summary>
        <PersistentAlias("Iif(Prehliadky[].Count()>0,Iif(Prehliadky[Dokoncene=True].Count()>0,Prehliadky[Dokoncene=True And Datum = ^.Prehliadky.Max(Datum)].Single(),Prehliadky[Datum = ^.Prehliadky.Max(Datum)].Single()),[<tPrehliadka>][Zadanie = 'Prázdna prehliadka'].Single())")>
        Public ReadOnly Property PoslednaDokoncenaPrehliadka() As tPrehliadka
            Get
                ' Evaluated in memory through EvaluateAlias; the Object result is converted to
                ' tPrehliadka on return.
                Return EvaluateAlias("PoslednaDokoncenaPrehliadka")
            End Get
        End Property

        ''' <summary>
        ''' GetCollection loads the related tPrehliadka objects through the association named here,
        ''' and the tPrehliadka side must use the same association name. This collection is not
        ''' Aggregated, unlike the other collections below, so XPO does not delete its members along
        ''' with the device.
        ''' </summary>
        <Association("ZariadenieElektricke-Prehliadka", GetType(tPrehliadka))> <DXDisplayName(GetType(tVtzZariadenieElektricke), "SelneRixDataRes", "Prehliadky", "Prehliadky")>
        Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
            Get
                Dim theCollection As XPCollectionSun = GetCollection("Prehliadky")
                Return theCollection
            End Get
        End Property

        ''' <summary>
        ''' Aggregated collections: XPO treats their members as owned parts of this record and
        ''' deletes them together with it.
        ''' </summary>
        <Aggregated(), Association("ZariadenieElektricke-Obrazky", GetType(tObrazok))>
        Public ReadOnly Property Obrazky As XPCollectionSun
            Get
                Dim theCollection As XPCollectionSun = GetCollection("Obrazky")
                Return theCollection
            End Get
        End Property

        <Aggregated(), Association("ZariadenieElektricke-Periodicita", GetType(tDefiniciaPrehliadky))>
        Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
            Get
                Dim theCollection As XPCollectionSun = GetCollection("DefiniciePrehliadok")
                Return theCollection
            End Get
        End Property

        ''' <summary>
        ''' Its Count decides the MamZoznamVtz flag that OnSaving sets.
        ''' </summary>
        <Aggregated(), Association("ZariadenieElektricke-PolozkyZariadenia", GetType(tVtzPolozkaZariadenia))>
        Public ReadOnly Property PolozkyZariadenia As XPCollectionSun
            Get
                Dim theCollection As XPCollectionSun = GetCollection("PolozkyZariadenia")
                Return theCollection
            End Get
        End Property

        <Aggregated(), Association("ZariadenieElektricke-PolozkyRozvadzaca", GetType(tVtzPolozkaRozvadzaca))>
        Public ReadOnly Property PolozkyRozvadzaca As XPCollectionSun
            Get
                Dim theCollection As XPCollectionSun = GetCollection("PolozkyRozvadzaca")
                Return theCollection
            End Get
        End Property

        ''' <summary>
        ''' When set, OnSaving copies this into the inherited Umiestnenie; a Nothing value leaves
        ''' Umiestnenie as it was.
        ''' </summary>
        Private _UmiestnenieObjekt As tUmiestnenie
        Public Property UmiestnenieObjekt As tUmiestnenie
            Get
                Return _UmiestnenieObjekt
            End Get
            Set(value As tUmiestnenie)
                SetPropertyValue(Of tUmiestnenie)("UmiestnenieObjekt", _UmiestnenieObjekt, value)
            End Set
        End Property


#Disable Warning IDE0079
        ''' <summary>
        ''' Created lazily on the first read of Fields and then reused by all callers.
        ''' </summary>
        Private Shared _Fields As FieldsClass

        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                ' There is no lock here, so two threads that read Fields for the first time at the
                ' same moment may each create an instance, and the last assignment wins.
                If ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass
                End If
                Return _Fields
            End Get
        End Property

        ''' <summary>
        ''' Builds criteria operands for this class's members on top of the inherited
        ''' tZariadenie.FieldsClass. The parameterless constructor is used for the root object. The
        ''' constructor that takes propertyName lets GetNestedName produce paths for members reached
        ''' through a related object.
        ''' </summary>
        Public Class FieldsClass
            Inherits tZariadenie.FieldsClass

            Public Sub New()
            End Sub

            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            ''' <summary>
            ''' Each property returns a new OperandProperty on every call. The string passed in must
            ''' match the persistent member name exactly, or criteria built from it will not
            ''' resolve.
            ''' </summary>
            Public ReadOnly Property TypZariadeniaElektricke As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TypZariadeniaElektricke"))
                End Get
            End Property

            ''' <summary>
            ''' Const FieldName strings exist only for some members and give callers the raw member
            ''' name for APIs that take strings.
            ''' </summary>
            Public Const PopisStavuFieldName As String = "PopisStavu"
            Public ReadOnly Property PopisStavu As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PopisStavuFieldName))
                End Get
            End Property

            Public ReadOnly Property VyhovujePrevadzke As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
                End Get
            End Property

            Public ReadOnly Property PrikonVykon As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PrikonVykon"))
                End Get
            End Property

            Public ReadOnly Property MenoviteNapatie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("MenoviteNapatie"))
                End Get
            End Property

            Public ReadOnly Property Prud As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Prud"))
                End Get
            End Property

            Public Const KrytieFieldName As String = "Krytie"
            Public ReadOnly Property Krytie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(KrytieFieldName))
                End Get
            End Property

            Public Const BleskSustavaFieldName As String = "BleskSustava"
            Public ReadOnly Property BleskSustava As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BleskSustavaFieldName))
                End Get
            End Property

            Public ReadOnly Property DruhPruduSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DruhPruduSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property Privod As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Privod"))
                End Get
            End Property

            Public ReadOnly Property DlzkaPrivoduSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DlzkaPrivoduSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property MaVidlicuSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("MaVidlicuSpotrebica"))
                End Get
            End Property


            Public ReadOnly Property RezimAProstrediePouzivaniaSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("RezimAProstrediePouzivaniaSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property SposobPouzivaniaSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SposobPouzivaniaSpotrebica"))
                End Get
            End Property


            Public ReadOnly Property SposobNapajaniaSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SposobNapajaniaSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property KrytieIPSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("KrytieIPSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property TriedaOchranySpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TriedaOchranySpotrebica"))
                End Get
            End Property

            Public ReadOnly Property MenovityPrudSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("MenovityPrudSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property MenovityPrikonSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("MenovityPrikonSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property FrekvenciaSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("FrekvenciaSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property MenoviteNapatieSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("MenoviteNapatieSpotrebica"))
                End Get
            End Property



            Public ReadOnly Property ZodpovednaOsobaOddelenie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ZodpovednaOsobaOddelenie"))
                End Get
            End Property

            Public ReadOnly Property KategoriaSpotrebica As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("KategoriaSpotrebica"))
                End Get
            End Property

            Public ReadOnly Property TriedaLPS As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TriedaLPS"))
                End Get
            End Property

            Public Const HladinaOchranyFieldName As String = "HladinaOchrany"
            Public ReadOnly Property HladinaOchrany As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HladinaOchranyFieldName))
                End Get
            End Property

            ''' <summary>
            ''' Operands for alias properties let criteria refer to the PersistentAlias expressions,
            ''' which XPO expands when it builds queries.
            ''' </summary>
            Public ReadOnly Property TrebaPrehliadku As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
                End Get
            End Property

            Public ReadOnly Property PrevadzkySchopne As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
                End Get
            End Property

            Public Const PrehliadkyFieldName As String = "Prehliadky"
            Public ReadOnly Property Prehliadky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
                End Get
            End Property

            Public Const ObrazkyFieldName As String = "Obrazky"
            Public ReadOnly Property Obrazky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ObrazkyFieldName))
                End Get
            End Property

            Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"
            Public ReadOnly Property DefiniciePrehliadok As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DefiniciePrehliadokFieldName))
                End Get
            End Property

            ''' <summary>
            ''' Returns a nested fields object rooted at this collection's name, so criteria can
            ''' reach members of the collection's items. PolozkyRozvadzaca below is typed the same
            ''' way.
            ''' </summary>
            Public ReadOnly Property PolozkyZariadenia As tVtzPolozkaZariadenia.FieldsClass
                Get
                    Return New tVtzPolozkaZariadenia.FieldsClass(GetNestedName("PolozkyZariadenia"))
                End Get
            End Property

            Public ReadOnly Property PolozkyRozvadzaca As tVtzPolozkaZariadenia.FieldsClass
                Get
                    Return New tVtzPolozkaZariadenia.FieldsClass(GetNestedName("PolozkyRozvadzaca"))
                End Get
            End Property
        End Class
#Enable Warning IDE0079

        ''' <summary>
        ''' Runs just before XPO writes the object. All adjustments happen before MyBase.OnSaving,
        ''' so the base logic sees the final values.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            ' With AplikacnaLogikaVypnuta set, none of the normalization below runs and only the
            ' base save logic executes.
            If AplikacnaLogikaVypnuta Then
                MyBase.OnSaving()
                Exit Sub
            End If

            ' ak nie je nastavena sietova sustava "Vlastna", nastav aj jej text na null
            If Not SietovaSustava = EnumSietovaSustava.Vlastne Then
                SietovaSustavaVlastna = Nothing
            ElseIf SietovaSustavaVlastna IsNot Nothing Then
                ' Trimming applies only for Vlastne with a non-Nothing value. For example, "  abc
                ' " is stored as "abc", and an all-space value becomes an empty string rather than
                ' Nothing.
                SietovaSustavaVlastna = SietovaSustavaVlastna.Trim
            End If

            ' Vtz and DruhVtz are overwritten on every save that runs this logic, so values
            ' assigned elsewhere do not survive.
            Vtz = True

            DruhVtz = EnumDruhVTZ.Elektrické
            ' MamZoznamVtz follows PolozkyZariadenia: three items give True, and zero items give
            ' False. Reading Count may load the collection.
            If PolozkyZariadenia.Count > 0 Then
                MamZoznamVtz = True
            Else
                MamZoznamVtz = False
            End If
            ' Copies the reference onto the inherited Umiestnenie only when it is set, so a
            ' cleared UmiestnenieObjekt does not clear Umiestnenie.
            If UmiestnenieObjekt IsNot Nothing Then Umiestnenie = UmiestnenieObjekt
            MyBase.OnSaving()
        End Sub

        ''' <summary>
        ''' For tPrehliadka, tObrazok and tDefiniciaPrehliadky objects, clears the given member and
        ''' switches off KontrolovatReferencie before delegating. Objects of any other type go
        ''' straight to the base implementation.
        ''' </summary>
        Public Overrides Function ClearReferences(theObject As Object, member As Metadata.XPMemberInfo) As Object
            If TypeOf theObject Is tPrehliadka OrElse TypeOf theObject Is tObrazok OrElse TypeOf theObject Is tDefiniciaPrehliadky Then
                ClearMemberValue(theObject, member)
                ' theObject is typed Object, so this assignment is bound at run time to the
                ' KontrolovatReferencie member of the actual object.
                theObject.KontrolovatReferencie = False
            End If
            ' Matched and unmatched objects alike are passed to the base implementation, and its
            ' result is returned unchanged.
            Return MyBase.ClearReferences(theObject, member)
        End Function
    End Class
End Namespace
