' Holds global document, pricing, discount and payment settings as one DevExpress XPO persistent
' object, in one partial part of the tNastaveniaOasisGlobal class derived from XpoEcoSun. Most
' properties are backed by private fields declared in another part of the class. They write
' through SetPropertyValue, so XPO stores them in this object's record and tracks their changes in
' its session. Six properties marked NonPersistent instead forward reads and writes to
' AplikaciaDataEcoSun.Nastavenia.UzivatelOasis, so their values live in that settings object
' rather than in this record. Captions and descriptions are looked up in the EcoSunDataRes
' resources through DevExpress attributes, with Slovak fallback text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' The DXDisplayName arguments are the owning type, the resource class, the resource key and
    ''' the fallback caption used when the key is not found. The four rounding settings that follow
    ''' use the same pattern, and each stores an eZaokruhlenie value in its own field.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZaokruhleniePredajnychCien", "Zaokrúhlenie predajných cien")>
    Public Property ZaokruhleniePredajnychCien As eZaokruhlenie
        Get
            Return _ZaokruhleniePredajnychCien
        End Get
        Set(ByVal Value As eZaokruhlenie)
            ' SetPropertyValue compares Value with the current field and acts only when they
            ' differ: it assigns the field, raises the change notification and marks the object
            ' modified. The first argument must match the property name exactly, so renaming the
            ' property means renaming this string too.
            SetPropertyValue("ZaokruhleniePredajnychCien", _ZaokruhleniePredajnychCien, Value)
        End Set
    End Property
    ''' <summary>
    ''' Kept in a field separate from ZaokruhleniePredajnychCien, so the two rounding settings can
    ''' hold different enum values; setting one never touches the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZaokruhleniePredajnychCienCM", "Zaokrúhlenie predajných cien CM")>
    Public Property ZaokruhleniePredajnychCienCM As eZaokruhlenie
        Get
            Return _zaokruhleniePredajnychCienCM
        End Get
        Set(ByVal Value As eZaokruhlenie)
            SetPropertyValue("ZaokruhleniePredajnychCienCM", _zaokruhleniePredajnychCienCM, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZaokruhlenieNakupnychCien", "Zaokrúhlenie nákupných cien")>
    Public Property ZaokruhlenieNakupnychCien As eZaokruhlenie
        Get
            Return _ZaokruhlenieNakupnychCien
        End Get
        Set(ByVal Value As eZaokruhlenie)
            SetPropertyValue("ZaokruhlenieNakupnychCien", _ZaokruhlenieNakupnychCien, Value)
        End Set
    End Property
    ''' <summary>
    ''' Like the three rounding properties above, the setter does no validation of its own, so any
    ''' eZaokruhlenie value it receives is stored.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZaokruhlenieNakupnychCienCM", "Zaokrúhlenie nákupných cien CM")>
    Public Property ZaokruhlenieNakupnychCienCM As eZaokruhlenie
        Get
            Return _zaokruhlenieNakupnychCienCM
        End Get
        Set(ByVal Value As eZaokruhlenie)
            SetPropertyValue("ZaokruhlenieNakupnychCienCM", _zaokruhlenieNakupnychCienCM, Value)
        End Set
    End Property


    ''' <summary>
    ''' NonPersistent tells XPO to map no column for this property, so its value is neither loaded
    ''' nor saved with this record. The trailing asterisk in the caption matches the description's
    ''' note that the value is set separately per user.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Kat6NaDokladochVE", "Povinná Kategória 6 na dokladoch VE *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKat6NaDokladochVE", "EcoSunDataRes", "Kategória 6 je povinná na dokladoch výdaja externého. * Parameter sa nastavuje zvlášť pre každého používateľa.")>
    Public Property Kat6NaDokladochVE() As Boolean
        Get
            ' Reads the value from AplikaciaDataEcoSun.Nastavenia.UzivatelOasis on every call;
            ' nothing is cached in this object.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Kat6NaDokladochVE
        End Get
        Set(ByVal Value As Boolean)
            ' Writes straight to UzivatelOasis instead of calling SetPropertyValue, so this object
            ' is not marked modified and raises no change notification when the flag changes.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Kat6NaDokladochVE = Value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same forwarding pattern as Kat6NaDokladochVE but targets a different member of
    ''' UzivatelOasis, so the two flags are independent.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Kat6NaDokladochODPFV", "Povinná Kategória 6 na dokladoch ODPFV *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKat6NaDokladochODPFV", "EcoSunDataRes", "Kategória 6 je povinná na dokladoch objednávok došlých a predfaktúr vystavených. * Parameter sa nastavuje zvlášť pre každého používateľa.")>
    Public Property Kat6NaDokladochODPFV() As Boolean
        Get
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Kat6NaDokladochODPFV
        End Get
        Set(ByVal Value As Boolean)
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Kat6NaDokladochODPFV = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag passes through unchanged in both directions. Its negative sense (True means do not
    ''' filter, per its caption) is therefore left for whatever code reads it.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NefiltrovatDokladyPodlaHS", "Nefiltrovať doklady podľa nastaveného HS *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNefiltrovatDokladyPodlaHS", "EcoSunDataRes", "Nefiltrovať doklady podľa nastaveného HS v parametroch OASIS. * Parameter sa nastavuje zvlášť pre každého používateľa. (V gridoch ne/zobraziť iba doklady s povoleným HS)")>
    Public Property NefiltrovatDokladyPodlaHS() As Boolean
        Get
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NefiltrovatDokladyPodlaHS
        End Get
        Set(ByVal Value As Boolean)
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NefiltrovatDokladyPodlaHS = Value
        End Set
    End Property
    ''' <summary>
    ''' The resource key differs from the property name because it carries a
    ''' NastaveniatNastaveniaOasisGlobal prefix. The key, not the property name, selects the caption
    ''' in EcoSunDataRes.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalVybavitObjLenFA", "Umožniť vybaviť objednávku len faktúrou *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVybavitObjLenFA", "EcoSunDataRes", "Umožniť vybaviť objednávku len faktúrou (doklad nemusí byť DL). * Parameter sa nastavuje zvlášť pre každého používateľa.")>
    Public Property VybavitObjLenFA() As Boolean
        Get
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VybavitObjLenFA
        End Get
        Set(ByVal Value As Boolean)
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VybavitObjLenFA = Value
        End Set
    End Property
    ''' <summary>
    ''' Only stores the choice in UzivatelOasis; nothing here sorts any items.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TrieditPolozkyVzdyPodlaPoradia", "Triediť položky dokladov vždy podľa poradia *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTrieditPolozkyVzdyPodlaPoradia", "EcoSunDataRes", "Triediť položky dokladov vždy podľa poradia. Iné triedenie sa môže používať počas práce s položkami, ale nezapamätá sa. * Parameter sa nastavuje zvlášť pre každého používateľa.")>
    Public Property TrieditPolozkyVzdyPodlaPoradia() As Boolean
        Get
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.TrieditPolozkyVzdyPodlaPoradia
        End Get
        Set(ByVal Value As Boolean)
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.TrieditPolozkyVzdyPodlaPoradia = Value
        End Set
    End Property
    ''' <summary>
    ''' Last of the six NonPersistent properties in this part. From here on, every property is
    ''' stored through SetPropertyValue in its own backing field.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PredpisanaUhrada", "Predpisaná úhrada *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPredpisanaUhrada", "EcoSunDataRes", "Predpisaná úhrada - hotovosť, pokladňa 00. * Parameter sa nastavuje zvlášť pre každého používateľa.")>
    Public Property PredpisanaUhrada() As Boolean
        Get
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredpisanaUhrada
        End Get
        Set(ByVal Value As Boolean)
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredpisanaUhrada = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter has no range check, so zero or negative values are stored as given. Setting 14
    ''' when 14 is already stored changes nothing and raises no notification.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Splatnost", "Splatnosť")>
    Public Property Splatnost As Integer
        Get
            Return _splatnost
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Splatnost", _splatnost, Value)
        End Set
    End Property

    ''' <summary>
    ''' ViacMJ and ViacEAN use separate Boolean fields, so enabling one does not enable the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ViacMJ", "Viac MJ")>
    Public Property ViacMJ As Boolean
        Get
            Return _viacMJ
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ViacMJ", _viacMJ, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ViacEAN", "Viac EAN")>
    Public Property ViacEAN As Boolean
        Get
            Return _viacEAN
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ViacEAN", _viacEAN, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Suvisiace", "Súvisiace karty")>
    Public Property Suvisiace As Boolean
        Get
            Return _suvisiace
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Suvisiace", _suvisiace, Value)
        End Set
    End Property
    ''' <summary>
    ''' Holds an eSuvisiaceKartyDoklady value next to the Suvisiace on/off flag. Neither setter
    ''' depends on the other, so SuvisiaceDoklady keeps its value even while Suvisiace is False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SuvisiaceDoklady", "Súvisiace karty ponúkať pri dokladoch")>
    Public Property SuvisiaceDoklady As eSuvisiaceKartyDoklady
        Get
            Return _suvisiaceDoklady
        End Get
        Set(ByVal Value As eSuvisiaceKartyDoklady)
            SetPropertyValue("SuvisiaceDoklady", _suvisiaceDoklady, Value)
        End Set
    End Property

    ''' <summary>
    ''' The discount switches from here on are independent Booleans, and any combination of them can
    ''' be stored. These setters do not enforce the precedence rules that the Ak... flags describe.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MnozstevnaZlavaNaPolozku", "Množstevná zľava na položku")>
    Public Property MnozstevnaZlavaNaPolozku As Boolean
        Get
            Return _mnozstevnaZlavaNaPolozku
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MnozstevnaZlavaNaPolozku", _mnozstevnaZlavaNaPolozku, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TovarovoOdberatelNaPolozku", "Tovarovo-odberateľská zľava na položku")>
    Public Property TovarovoOdberatelNaPolozku As Boolean
        Get
            Return _TovarovoOdberatelNaPolozku
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("TovarovoOdberatelNaPolozku", _TovarovoOdberatelNaPolozku, Value)
        End Set
    End Property

    ''' <summary>
    ''' The Ak... flags only record conditions between discount kinds (TOZ, IND, manual price).
    ''' Their setters store the choice and do not compute, remove or recalculate any discount.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AkTOZNeuplatnujOdberZlavu", "Ak bola uplatnená tovarovo odberateľská zľava, neuplatňovať odberateľskú zľavu")>
    Public Property AkTOZNeuplatnujOdberZlavu As Boolean
        Get
            Return _akTOZNeuplatnujOdberZlavu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AkTOZNeuplatnujOdberZlavu", _akTOZNeuplatnujOdberZlavu, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AkINDNeuplatnujOdberZlavu", "Ak bude uplatnená individuálna položková zľava, neuplatňovať odberateľskú zľavu")>
    Public Property AkINDNeuplatnujOdberZlavu As Boolean
        Get
            Return _akINDNeuplatnujOdberZlavu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AkINDNeuplatnujOdberZlavu", _akINDNeuplatnujOdberZlavu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Storing True here leaves the stored discount values in this object, such as
    ''' IndividZlavaNaPolozkuHodnota, unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AkManualnaCenaNeuplatnujZlavy", "Ak je ručně zadaná cena, neuplatňovať zľavy")>
    Public Property AkManualnaCenaNeuplatnujZlavy As Boolean
        Get
            Return _akManualnaCenaNeuplatnujZlavy
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AkManualnaCenaNeuplatnujZlavy", _akManualnaCenaNeuplatnujZlavy, Value)
        End Set
    End Property

    ''' <summary>
    ''' AkIndZlavaNeuplatnitTOZ and AkINDNeuplatnujOdberZlavu are separate fields, so each pairing
    ''' of the individual discount with another discount kind is switched on its own.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AkIndZlavaNeuplatnitTOZ", "Ak bola uplatnená individuálna zľava, neuplatňovať tovarovo-odberateľskú")>
    Public Property AkIndZlavaNeuplatnitTOZ As Boolean
        Get
            Return _akIndZlavaNeuplatnitTOZ
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AkIndZlavaNeuplatnitTOZ", _akIndZlavaNeuplatnitTOZ, Value)
        End Set
    End Property

    ''' <summary>
    ''' IndividZlavaNaPolozku and IndividZlavaNaPolozkuEditPol are stored separately, so one can be
    ''' True while the other is False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaPolozku", "Individuálna zľava na položku")>
    Public Property IndividZlavaNaPolozku As Boolean
        Get
            Return _individZlavaNaPolozku
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("IndividZlavaNaPolozku", _individZlavaNaPolozku, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaPolozkuEditPol", "Individuálna zľava na formuláry položky")>
    Public Property IndividZlavaNaPolozkuEditPol As Boolean
        Get
            Return _individZlavaNaPolozkuEditPol
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("IndividZlavaNaPolozkuEditPol", _individZlavaNaPolozkuEditPol, Value)
        End Set
    End Property

    ''' <summary>
    ''' The Decimal is stored as given. The setter does not compare it with
    ''' IndividZlavaNaPolozkuMax, so a value of 15 is accepted even while the maximum is 10.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaPolozkuHodnota", "Individuálna zľava na položku - hodnota")>
    Public Property IndividZlavaNaPolozkuHodnota As Decimal
        Get
            Return _individZlavaNaPolozkuHodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("IndividZlavaNaPolozkuHodnota", _individZlavaNaPolozkuHodnota, Value)
        End Set
    End Property

    ''' <summary>
    ''' Setting the maximum does not clamp an already stored IndividZlavaNaPolozkuHodnota. Lowering
    ''' the maximum from 20 to 5 leaves a stored value of 10 unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaPolozkuMax", "Individuálna zľava na položku max.")>
    Public Property IndividZlavaNaPolozkuMax As Decimal
        Get
            Return _individZlavaNaPolozkuMax
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("IndividZlavaNaPolozkuMax", _individZlavaNaPolozkuMax, Value)
        End Set
    End Property

    ''' <summary>
    ''' Document-level counterpart of the per-item individual discount settings, kept in its own
    ''' field together with the two Decimal fields that follow.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaDoklad", "Individuálna zľava na doklad")>
    Public Property IndividZlavaNaDoklad As Boolean
        Get
            Return _individZlavaNaDoklad
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("IndividZlavaNaDoklad", _individZlavaNaDoklad, Value)
        End Set
    End Property

    ''' <summary>
    ''' As with the per-item value, there is no guard in this setter: negative amounts and amounts
    ''' above IndividZlavaNaDokladMax are stored unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaDokladHodnota", "Individuálna zľava na doklad - hodnota")>
    Public Property IndividZlavaNaDokladHodnota As Decimal
        Get
            Return _individZlavaNaDokladHodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("IndividZlavaNaDokladHodnota", _individZlavaNaDokladHodnota, Value)
        End Set
    End Property


    ''' <summary>
    ''' Changing this maximum leaves IndividZlavaNaDokladHodnota as it is; the two Decimals are
    ''' written only through their own setters.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IndividZlavaNaDokladMax", "Individuálna zľava na doklad max.")>
    Public Property IndividZlavaNaDokladMax As Decimal
        Get
            Return _individZlavaNaDokladMax
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("IndividZlavaNaDokladMax", _individZlavaNaDokladMax, Value)
        End Set
    End Property

    ''' <summary>
    ''' This is only an on/off switch, while ObratovaZlavaId below holds the referenced
    ''' tZlavaObratova. Neither setter requires the other to be set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObratovaZlavaNaDoklad", "Obratová zľava na doklad")>
    Public Property ObratovaZlavaNaDoklad As Boolean
        Get
            Return _obratovaZlavaNaDoklad
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ObratovaZlavaNaDoklad", _obratovaZlavaNaDoklad, Value)
        End Set
    End Property

    ''' <summary>
    ''' Has no DXDisplayName, unlike most of its neighbours, so this part declares no resource key
    ''' for its caption.
    ''' </summary>
    Public Property OdberatelskaZlavaNaDoklad As Boolean
        Get
            Return _odberatelskaZlavaNaDoklad
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OdberatelskaZlavaNaDoklad", _odberatelskaZlavaNaDoklad, Value)
        End Set
    End Property

    ''' <summary>
    ''' Holds an eUplatnenieOdberZlavy value. OdberatelskaZlavaNaDoklad above is a separate Boolean,
    ''' and setting either one leaves the other as it is.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "UplatnenieOdbZlavy", "Uplatnenie odb.zľavy")>
    Public Property UplatnenieOdbZlavy As eUplatnenieOdberZlavy
        Get
            Return _uplatnenieOdbZlavy
        End Get
        Set(ByVal Value As eUplatnenieOdberZlavy)
            SetPropertyValue("UplatnenieOdbZlavy", _uplatnenieOdbZlavy, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag only; none of the properties in this part count or limit document discounts.
    ''' </summary>
    Public Property NedovolitViacDokladovychZliav As Boolean
        Get
            Return _nedovolitViacDokladovychZliav
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("NedovolitViacDokladovychZliav", _nedovolitViacDokladovychZliav, Value)
        End Set
    End Property


    ''' <summary>
    ''' Holds an object reference rather than a plain value. NekopirovatAttribute is applied only to
    ''' this property in this part.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObratovaZlavaId", "Obratová zľava ID")>
    <NekopirovatAttribute>
    Public Property ObratovaZlavaId As tZlavaObratova
        Get
            Return _obratovaZlavaId
        End Get
        Set(ByVal Value As tZlavaObratova)
            SetPropertyValue("ObratovaZlavaId", _obratovaZlavaId, Value)
        End Set
    End Property

    ''' <summary>
    ''' UplatDoklZlavuNaIndCennik and UplatTOZNaIndCennik use separate fields, so the two can be
    ''' switched independently.
    ''' </summary>
    Public Property UplatDoklZlavuNaIndCennik As Boolean
        Get
            Return _uplatDoklZlavuNaIndCennik
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("UplatDoklZlavuNaIndCennik", _uplatDoklZlavuNaIndCennik, Value)
        End Set
    End Property

    Public Property UplatTOZNaIndCennik As Boolean
        Get
            Return _uplatTOZNaIndCennik
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("UplatTOZNaIndCennik", _uplatTOZNaIndCennik, Value)
        End Set
    End Property

    ''' <summary>
    ''' Only records the choice; no document items are created by this setter.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZlavuGenerNovouPolozkou", "Zľavu generovať novou položkou")>
    Public Property ZlavuGenerNovouPolozkou As Boolean
        Get
            Return _zlavuGenerNovouPolozkou
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ZlavuGenerNovouPolozkou", _zlavuGenerNovouPolozkou, Value)
        End Set
    End Property

    Public Property UplatnitZOdberAObratZlavyVyssiu As Boolean
        Get
            Return _uplatnitZOdberAObratZlavyVyssiu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("UplatnitZOdberAObratZlavyVyssiu", _uplatnitZOdberAObratZlavyVyssiu, Value)
        End Set
    End Property
    ''' <summary>
    ''' ZlavuUplatZNeskladPoloziek and ZlavuUplatnitObalK are independent flags, so both, either or
    ''' neither can be True.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZlavuUplatZNeskladPoloziek", "Zľavu uplatniť z neskladových položiek")>
    Public Property ZlavuUplatZNeskladPoloziek As Boolean
        Get
            Return _zlavuUplatZNeskladPoloziek
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ZlavuUplatZNeskladPoloziek", _zlavuUplatZNeskladPoloziek, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZlavuUplatnitObalK", "Zľavu uplatniť aj z obalových kariet")>
    Public Property ZlavuUplatnitObalK As Boolean
        Get
            Return _zlavuUplatnitObalK
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ZlavuUplatnitObalK", _zlavuUplatnitObalK, Value)
        End Set
    End Property

    ''' <summary>
    ''' The description names the effect this flag has on pricing. The setter itself only stores the
    ''' Boolean and writes no markup value.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AktualizovatPrirazku", "Aktualizovať prirážku")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAktualizovatPrirazku", "EcoSunDataRes", "Pri cenotvorbe na skladovej karte sa aktuálna prirážka pri prepočte automaticky zapíše do navrhovanej prirážky")>
    Public Property AktualizovatPrirazku As Boolean
        Get
            Return _aktualizovatPrirazku
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AktualizovatPrirazku", _aktualizovatPrirazku, Value)
        End Set
    End Property

    ''' <summary>
    ''' PonukatVzdyCenuIndZakCennika and PonukatVzdyCenuVseobecCennika use separate fields and can
    ''' both be True at once; the setters do not make them exclusive.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AktualizovatPrirazku", "Ponúkať predajnú cenu vždy zo zákazníckeho cenníka")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPonukatVzdyCenuIndZakCennika", "EcoSunDataRes", "Ponúkať predajnú cenu vždy zo zákazníckeho individuálneho cenníka (aj keď nie je najlepšia)")>
    Public Property PonukatVzdyCenuIndZakCennika As Boolean
        Get
            Return _ponukatVzdyCenuIndZakCennika
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PonukatVzdyCenuIndZakCennika", _ponukatVzdyCenuIndZakCennika, Value)
        End Set
    End Property

    ''' <summary>
    ''' The resource key spells the name out longer than the property does. Only the
    ''' SetPropertyValue string has to match the property name for change tracking.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PonukatVzdyCenuVseobecnehoCennika", "Ponúkať predajnú cenu vždy zo všeobecného cenníka")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPonukatVzdyCenuVseobecCennika", "EcoSunDataRes", "Ponúkať predajnú cenu vždy zo všeobecného cenníka (aj keď nie je najlepšia)")>
    Public Property PonukatVzdyCenuVseobecCennika As Boolean
        Get
            Return _ponukatVzdyCenuVseobecCennika
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PonukatVzdyCenuVseobecCennika", _ponukatVzdyCenuVseobecCennika, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stores only the permission; this property holds no count of units.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitPocetMJ", "Povoliť zadanie predajných cien za určený počet MJ")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitPocetMJ", "EcoSunDataRes", "Povoliť zadanie predajných cien za určený počet MJ (napr. za 100 ks). Pri nastavení sa týka všetkých predajných cien aj individuálnych cenníkov danej katalógovej karty.")>
    Public Property PovolitPocetMJ As Boolean
        Get
            Return _povolitPocetMJ
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PovolitPocetMJ", _povolitPocetMJ, Value)
        End Set
    End Property

    ''' <summary>
    ''' An Integer month count, per its caption. A value such as 24 is stored as 24, and 0 or
    ''' negative values are accepted too, since the setter has no check.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ReklamaciaPar", "Zákonom stanovená reklamácia v mesiacoch")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalReklamacia", "EcoSunDataRes", "Zákonom stanovená reklamácia v mesiacoch (pre potreby dobropisov)")>
    Public Property Reklamacia As Integer
        Get
            Return _Reklamacia
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Reklamacia", _Reklamacia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Its display key is Komodita while the description key names HranicaKomodity. The setter
    ''' accepts any Decimal, including zero.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Komodita", "Komodita")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHranicaKomodity", "EcoSunDataRes", "Hodnota základov dane pre 0% DPH podľa §69 ods.12 písm.f-i")>
    Public Property HranicaKomodity As Decimal
        Get
            Return _Hranicakomodity
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("HranicaKomodity", _Hranicakomodity, Value)
        End Set
    End Property

    ''' <summary>
    ''' PlnenieDphKomodityVstup and PlnenieDphKomodityVystup are separate tDphPlnenie references, so
    ''' the two may point to different objects or to the same one. Both carry
    ''' ShowInGridAttribute(InGrid.Invisible).
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PlnenieDphKomodityVstup", "Plnenie DPH vstup - komodity ")>
    <ShowInGridAttribute(InGrid.Invisible)>
    Public Property PlnenieDphKomodityVstup As tDphPlnenie
        Get
            Return _PlnenieDphKomodityVstup
        End Get
        Set(ByVal Value As tDphPlnenie)
            SetPropertyValue("PlnenieDphKomodityVstup", _PlnenieDphKomodityVstup, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PlnenieDphKomodityVystup", "Plnenie DPH výstup - komodity ")>
    <ShowInGridAttribute(InGrid.Invisible)>
    Public Property PlnenieDphKomodityVystup As tDphPlnenie
        Get
            Return _PlnenieDphKomodityVystup
        End Get
        Set(ByVal Value As tDphPlnenie)
            SetPropertyValue("PlnenieDphKomodityVystup", _PlnenieDphKomodityVystup, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored Boolean only; this setter asks nothing and shows no prompt.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PredajKomodity", "Upozornenie na predaj")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPredajKomodity", "EcoSunDataRes", "Opýtať sa na predaj komodity cez SHOP")>
    Public Property PredajKomodity As Boolean
        Get
            Return _predajKomodity
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PredajKomodity", _predajKomodity, Value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of VydajMJzaokruhlitNahor below; each flag has its own field and setter.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "UplatnitMJvPF", "Uplatnenie MJ a VýdajMJ")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalUplatnitMJvPF", "EcoSunDataRes", "MJ a VýdajMJ uplatniť už v preddavkových faktúrach")>
    Public Property UplatnitMJvPF As Boolean
        Get
            Return _uplatnitMJvPF
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("UplatnitMJvPF", _uplatnitMJvPF, Value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the plain System.ComponentModel Description attribute, which is why that namespace is
    ''' imported. Its text is therefore fixed and not looked up in EcoSunDataRes like the other
    ''' descriptions.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VydajMJzaokruhlitNahor", "VýdajMJ zokrúhliť nahor")>
    <Description("Pri výpočte pomerného množstva 'Výdaj MJ' zaokrúhliť celé nahor")>
    Public Property VydajMJzaokruhlitNahor As Boolean
        Get
            Return _vydajMJzaokruhlitNahor
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("VydajMJzaokruhlitNahor", _vydajMJzaokruhlitNahor, Value)
        End Set
    End Property

    ''' <summary>
    ''' Only records the choice; no transfer order is built or filtered in this class part.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HotovostVpp", "Vynechať hotovosť/dobierku v prevodnom príkaze")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHotovostVpp", "EcoSunDataRes", "Zahrnutie/vynechanie hotovosti/dobierky v prevodnom príkaze.")>
    Public Property HotovostVpp As Boolean
        Get
            Return _HotovostVpp
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("HotovostVpp", _HotovostVpp, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored like the other flags; this property adds no text to any payment order itself.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu", "Pridať názov vlastnej organizácie do účelu SEPA do príkazov na úhradu")>
    Public Property PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu As Boolean
        Get
            Return _pridatNazovVlastnejOrganizacieDoPrikazovNaUhradu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu", _pridatNazovVlastnejOrganizacieDoPrikazovNaUhradu, Value)
        End Set
    End Property
End Class
