' Defines a DevExpress XPO persistent object, built on XpoEcoSun, whose many typed fields hold
' option values grouped into regions by area, with a few public properties over them. Property
' writes go through SetPropertyValue or SetMemberValue so XPO change tracking records them. Before
' each save, OnSaving runs the prefix check and compares the two purchase settings with the values
' GetOldValue reports, calling NakupySluzba only when one of them changed. The constructor binds a
' validator registered with ValidatorGlobal to each instance. The two Rallevik properties store
' nothing themselves: they read and write other members by name, fall back to an older member when
' the newer one is blank, and validate input through the shared DajRallevik functions.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Data.Helpers

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Unikatny1Zaznam),
    NazovTabulky("NastaveniaOasisGlobal", "NastaveniaOasisGlobal"), ZachovatPriCisteni(eZachovat.Ano)>
Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

#Region "Objednavky, Obchodne partnery"

    ''' <summary>
    ''' Backing field for NakupyOdRoku. It starts at 0, and OnSaving also uses 0 as the fallback old
    ''' value. Writing the field directly skips SetPropertyValue, so no change notification is
    ''' raised for that write.
    ''' </summary>
    Private _NakupyOdRoku As Integer

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NakupyOdRoku", "Nákupy od roka")>
    Public Property NakupyOdRoku() As Integer
        Get
            Return _NakupyOdRoku
        End Get

        Set(ByVal value As Integer)
            ' SetPropertyValue assigns the field and raises XPO's change notification when the
            ' value differs. The string "NakupyOdRoku" must match the one OnSaving passes to
            ' GetOldValue. Rename both together, or the change check stops seeing this member.
            SetPropertyValue(Of Integer)("NakupyOdRoku", _NakupyOdRoku, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False, which is also the fallback OnSaving uses, so an instance that never held
    ''' True reports no change.
    ''' </summary>
    Private _EvidovatNakupy As Boolean

    <Description("Evidovať množstevné zostatky nákupov a zákaznícke rezervácie popri existujúcom VAP. Pred zapnutím zaveďte zostatky na kartách."),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "EvidovatNakupy", "Evidovať nákupy a zákaznícke rezervácie")>
    Public Property EvidovatNakupy() As Boolean
        Get
            Return _EvidovatNakupy
        End Get

        Set(ByVal value As Boolean)
            ' The name string here is the one OnSaving compares through GetOldValue. Keep it
            ' identical to the property name.
            SetPropertyValue(Of Boolean)("EvidovatNakupy", _EvidovatNakupy, value)
        End Set
    End Property

    ''' <summary>
    ''' Not checked in OnSaving, so changing only this flag saves without calling
    ''' NakupySluzba.OverZmenuNastavenia.
    ''' </summary>
    Private _NakupyPovolitNarusenie As Boolean

    <Description("Povoliť výslovný výber cudzej rezervácie s oprávnením, potvrdením a dôvodom. Automatický výdaj rezervácie nenarušuje."),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NakupyPovolitNarusenie", "Povoliť potvrdené narušenie rezervácie")>
    Public Property NakupyPovolitNarusenie() As Boolean
        Get
            Return _NakupyPovolitNarusenie
        End Get

        Set(ByVal value As Boolean)
            ' Goes through SetPropertyValue like the other properties, so XPO sees the change on
            ' the next commit.
            SetPropertyValue(Of Boolean)("NakupyPovolitNarusenie", _NakupyPovolitNarusenie, value)
        End Set
    End Property

#End Region

#Region "SSCC GS1 number"

    ''' <summary>
    ''' XPO calls OnSaving before the object is written. Both checks here run ahead of the base
    ''' handler, so if either of them throws, MyBase.OnSaving is not reached for that save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' Runs on every save, whether or not the purchase settings changed.
        OverSsccPrefixPredUlozenim()
        ' CBool and CInt turn a Nothing old value into False and 0. OrElse stops at the first
        ' difference. Example: old EvidovatNakupy False and new True calls the service without
        ' reading NakupyOdRoku. Old False/0 and new False/0 skips the call.
        If CBool(GetOldValue("EvidovatNakupy", False)) <> EvidovatNakupy OrElse CInt(GetOldValue("NakupyOdRoku", 0)) <> NakupyOdRoku Then
            ' Passes Me, so the service sees every current value of this instance, not only the
            ' two that triggered it.
            NakupySluzba.OverZmenuNastavenia(Me)
        End If
        ' Called last, so the base save logic runs only after both checks have returned.
        MyBase.OnSaving()
    End Sub

#End Region 'SSCC GS1 number

    ''' <summary>
    ''' The constructor takes UnitOfWorkEcoSun rather than a plain XPO Session, so instances can
    ''' only be created inside that unit-of-work type.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tNastaveniaOasisGlobalValidator is created for every constructed instance and
        ' handed to ValidatorGlobal.PridajValidator. The object that call returns is the one bound
        ' below.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tNastaveniaOasisGlobalValidator())
        ' Binding happens after MyBase.New, so the base object is fully initialised before it
        ' receives the validator.
        MyBase.InitValidator(validator)
    End Sub

#Region "Skladové pozície"

#Region "Nastavenie synchronizácia skladových pozícií"

#End Region 'Nastavenie synchronizácia skladových pozícií

#End Region 'Skladové pozície

#Region "Ceny, Zaokrúhľovanie"

    ''' <summary>
    ''' Each Boolean field in this class starts as False, and each String starts as Nothing, until a
    ''' value is assigned or loaded. Code reading the Strings must handle Nothing as well as an
    ''' empty string.
    ''' </summary>
    Private _aktualizovatOrgZFAnaZDL As Boolean
    Private _aktualizovatCenyZFAnaZDL As Boolean
    Private _oznacPreceneneKarty As Boolean
    Private _povolitCtrlF8 As Boolean
    Private _korekciaPriCmPolozka As String

#Region "Zaokrúhľovanie"

    ''' <summary>
    ''' Both fields use the fully qualified enum type and start at the enum's zero value until set.
    ''' </summary>
    Private _ZaokruhlenieNakupnychCien As ObneDor.Fw.Data.eZaokruhlenie
    Private _ZaokruhleniePredajnychCien As ObneDor.Fw.Data.eZaokruhlenie


#End Region ' Zaokrúhľovanie 

#End Region 'Ceny

#Region "Expedícia"

#Region "Vydaj, Prijem"

    ''' <summary>
    ''' A public field rather than a property, so assigning it raises no change notification.
    ''' NonPersistent keeps XPO from mapping it to a column. Every newly constructed instance,
    ''' including one loaded from the database, starts with the False initializer.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Public PovolVydajDoMinusuBezOhladuNaNastavenia As Boolean = False

#End Region 'Vydaj, Prijem

#End Region 'Expedícia

#Region "Fakturácia"

#Region "Platnosť cien, prirážky na cenové hladiny"

    ''' <summary>
    ''' This pair has the same enum type as the pair in the Zaokrúhľovanie region, but the fields
    ''' are separate, so setting one pair leaves the other unchanged.
    ''' </summary>
    Private _zaokruhleniePredajnychCienCM As ObneDor.Fw.Data.eZaokruhlenie
    Private _zaokruhlenieNakupnychCienCM As ObneDor.Fw.Data.eZaokruhlenie

#End Region 'Platnosť cien, prirážky na cenové hladiny

#Region "Splatnost"

    ''' <summary>
    ''' Integer field, 0 until set.
    ''' </summary>
    Private _splatnost As Integer

#End Region 'Splatnost

#Region "Karty a množstvá"

    Private _viacMJ As Boolean
    Private _viacEAN As Boolean
    Private _suvisiace As Boolean
    ''' <summary>
    ''' Enum-typed, so it starts at that enum's zero value, unlike the Boolean flags around it.
    ''' </summary>
    Private _suvisiaceDoklady As eSuvisiaceKartyDoklady
    Private _mnozstevnaZlavaNaPolozku As Boolean
    Private _TovarovoOdberatelNaPolozku As Boolean
    Private _akTOZNeuplatnujOdberZlavu As Boolean
    Private _akINDNeuplatnujOdberZlavu As Boolean
    Private _akManualnaCenaNeuplatnujZlavy As Boolean
    Private _akIndZlavaNeuplatnitTOZ As Boolean

#End Region 'Karty a množstvá

#Region "Zľavy"

    Private _individZlavaNaPolozku As Boolean
    Private _individZlavaNaPolozkuEditPol As Boolean
    ''' <summary>
    ''' The value and maximum for items, and the value and maximum for documents, are four separate
    ''' Decimal fields. Each starts at 0D.
    ''' </summary>
    Private _individZlavaNaPolozkuHodnota As Decimal
    Private _individZlavaNaPolozkuMax As Decimal
    Private _individZlavaNaDoklad As Boolean
    Private _individZlavaNaDokladHodnota As Decimal
    Private _individZlavaNaDokladMax As Decimal
    Private _obratovaZlavaNaDoklad As Boolean
    Private _odberatelskaZlavaNaDoklad As Boolean
    ''' <summary>
    ''' Enum-typed choice; it starts at the enum's zero value.
    ''' </summary>
    Private _uplatnenieOdbZlavy As eUplatnenieOdberZlavy
    Private _nedovolitViacDokladovychZliav As Boolean
    ''' <summary>
    ''' Holds an object reference typed tZlavaObratova rather than a key value. It is Nothing until
    ''' assigned.
    ''' </summary>
    Private _obratovaZlavaId As tZlavaObratova
    Private _uplatDoklZlavuNaIndCennik As Boolean
    Private _uplatTOZNaIndCennik As Boolean

#Region "Zľavy"

    Private _zlavuGenerNovouPolozkou As Boolean
    Private _uplatnitZOdberAObratZlavyVyssiu As Boolean
    Private _zlavuUplatZNeskladPoloziek As Boolean
    Private _zlavuUplatnitObalK As Boolean


#End Region 'Zľavy

#End Region 'Zľavy

#Region "Priraziet nakupnu cenu a Vzdy ponukat cenu z cennika"

    Private _aktualizovatPrirazku As Boolean
    Private _ponukatVzdyCenuIndZakCennika As Boolean
    Private _ponukatVzdyCenuVseobecCennika As Boolean

#Region "Komodita a DPH"

    Private _povolitPocetMJ As Boolean
    ''' <summary>
    ''' Integer, 0 until set. The next field is a Decimal threshold starting at 0D.
    ''' </summary>
    Private _Reklamacia As Integer
    Private _Hranicakomodity As Decimal
    ''' <summary>
    ''' The input and output fields share the type tDphPlnenie but are independent references.
    ''' Either can be Nothing while the other is set.
    ''' </summary>
    Private _PlnenieDphKomodityVstup As tDphPlnenie
    Private _PlnenieDphKomodityVystup As tDphPlnenie
    Private _predajKomodity As Boolean

#End Region 'Komodita a DPH

#Region "Zoskupovanie, Faktúry, Fiškál"

    Private _uplatnitMJvPF As Boolean
    Private _vydajMJzaokruhlitNahor As Boolean
    Private _HotovostVpp As Boolean
    Private _pridatNazovVlastnejOrganizacieDoPrikazovNaUhradu As Boolean

#End Region 'Zoskupovanie, Faktúry, Fiškál

#Region "Nastavenia prebudovania dialógov"

    Private _neponukatVytvoritZapocetPriDobropiseTarchopise As Boolean
    Private _nastavitPriznakUPriNulovomPredpise As Boolean
    Private _zjednoduseneRozvozy As Boolean
    Private _paragraf68d As Boolean
    ''' <summary>
    ''' Enum-typed, so it starts at that enum's zero value.
    ''' </summary>
    Private _variantyTypZobrazenia As eVariantyTypZobrazenia
    Private _zakazkyNaPolozkach As eZakazkyNaPolozkach
    ''' <summary>
    ''' Same enum type as the field above it, held as an independent second value.
    ''' </summary>
    Private _zakazkyNaPolozkachN As eZakazkyNaPolozkach

#Region "eKasa a PF"

    Private _precislovatDokladyUhradeneCezShop As Boolean
    Private _odoslatFakturyPoVygenerovani As Boolean
    Private _odoslatVydajPoVygenerovaniZWebu As Boolean
    Private _upozornitNaZmenuOrganizacieNaDokladoch As Boolean

#End Region 'eKasa a PF

#Region "Faktúry"

    Private _ponuknutPreddavkovuFakturu As Boolean
    Private _generovatFVObjVybavena As Boolean
    Private _priOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy As Boolean

#End Region 'Faktúry

#End Region 'Nastavenia prebudovania dialógov

#End Region 'Priraziet nakupnu cenu a Vzdy ponukat cenu z cennika

#Region "Nastavenia prebudovania lístkov"

#Region "Zákazky a linky"

    Private _nastavenieKurzoruNaCena As Boolean
    Private _zakazkyBilanciaNakladyZNakupu As Boolean
    Private _hsNaPolozkachPE As Boolean
    Private _povolDispStavDLD As Boolean
    Private _povolOkamzityStavDLD As Boolean
    Private _expediciaNaPolozkachOBJD As Boolean
    Private _expediciaNaPolozkachOBJV As Boolean
    Private _neotvaratKartyPriZmeneCeny As Boolean

#End Region 'Zákazky a linky

#End Region 'Nastavenia prebudovania lístkov

#Region "Prebudovanie kariet"

    Private _zrychleneNahravaniePoloziek As Boolean
    Private _viacslovneVyhladavanieKariet As Boolean
    Private _VyhladavanieEANKatCislo As Boolean
    Private _vyhladavanieVsetkyKatCisla As Boolean
    Private _pridatPolozkuEanSkladVydaj As Boolean
    Private _neotacatAdresy As Boolean
    Private _panelOsobyNaDokladoch As Boolean

#Region "Kredit"

    Private _neoznamujUplatnenieIndividZlavy As Boolean

#End Region 'Kredit

#Region "TextyDlt"

    Private _prenesPriradenyDoZodpovedny As Boolean
    Private _oddeleneTextyPreDL As Boolean

#End Region 'TextyDlt

#End Region 'Prebudovanie kariet

#Region "PDF"

    Private _vypnutaTlacDoPdfNaPozadi As Boolean
    Private _vytvorenePdfPridatDoPrilohDokladu As Boolean

#End Region 'PDF

#Region "Ostatne"


    Private _pouzitStarySposobPayNordeVio As Boolean
    Private _kontrolaIcoIcDPHPredUlozenim As Boolean
    Private _zakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit As Boolean
    Private _duplicitaPLUVsetkySklady As Boolean
    Private _PriKopiiKartyPreniestNakupneCeny As Boolean
    Private _prehladStavovPodlaAktDatumu As Boolean
    Private _povolitKomisNaSkladovejKarte As Boolean
    Private _spotrebnaDanSadzba As Decimal
    Private _kontrolaDuplicitaNazovKatalog As Boolean

#End Region 'Ostatne

#End Region 'Fakturácia

#Region "Zobrazovanie stavov"

    ''' <summary>
    ''' String field next to Boolean flags. It is Nothing until set, so callers splitting or
    ''' comparing it must handle Nothing.
    ''' </summary>
    Private _skladyPreZobrazenieStavuVGride As String
    Private _nastavitPrehlad5NaVsetkyRoky As Boolean

    Private _stavObaluPoPartnerochRozdelitAjPoPrevadzkach As Boolean
    ''' <summary>
    ''' Integer, 0 until set.
    ''' </summary>
    Private _dobaSledovaniaPohybovObalu As Integer
    Private _import152KartySoZapStav As Boolean
    Private _hsNaFakturacnychDokladoch As Boolean
    Private _dopravaNaDokladochVE As Boolean
    Private _dopravaNaDokladochODPFV As Boolean
    Private _oknoPriVydajiDoMinusu As Boolean
    Private _bodkovaNaSkladovuZachovatCenu As Boolean
    Private _neskladovaPolozkaZachovatCenu As Boolean
    Private _zobrazovatStavyPredPohybom As Boolean
    Private _vydajNadDispOkamStavUziv As Boolean
    Private _vystavilAktualnyUzivatel As Boolean
    Private _neaktualizovatPoslednuNakupnuCenu As Boolean
    Private _zakazatZaporneMnozstvoNaOBJD As Boolean
    Private _zaokruhlitPotrebneDodatNa01 As Boolean


    Private _vypnutHlaskuZmenySadzbyDph25 As Boolean


#Region "Import"

    Private _priImporteZNevybavenychObjednavokNacitatVsetkyPolozky As Boolean

    ''' <summary>
    ''' Typed String, unlike the Boolean flags in this region.
    ''' </summary>
    Private _priAktualizaciiCienPorovnatSPlanomVyroby As String

    Private _priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek As Boolean

    Private _priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsetkyPol As Boolean

    Private _priVytvaraniOBJVzOBJDPridatAjVybavenePolozky As Boolean

    Private _ignorovatFormuUhradyZOBJ As Boolean

#End Region 'Import

#Region "Obj k VP"

    Private _importovatZExceluVMJPV As Boolean

#End Region 'Obj k VP

#Region "Zbernky"

    Private _vOkneGenerovaniaUpravovatTypZbernejFa As Boolean
    Private _priGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov As Boolean

#End Region 'Zbernky

#Region "Vydanie/Prijmanie"

    Private _poUlozeniObjPrepocitatKarty As Boolean
    Private _poUlozeniDokladuPrepocitatKarty As Boolean
    Private _priVybaveniObjVyraditPolSNulovymMnozstvom As Boolean
    Private _zapnutZvyrazneniePrijmuNaSklad As Boolean

#End Region 'Vydanie/Prijmanie

#Region "Karty"

    Private _cislaKarietNumericke As Boolean
    Private _kopiaKartyAutomatickeCislo As Boolean
    Private _cislovanieNovychKarietPodlaSkladu As Boolean
    Private _cislovanieNovychKarietNumericky As Boolean
    Private _NeviazaneMnozstevneZlavy As Boolean
    Private _neviazaneTovaroveSkupiny As Boolean

#Region "Multikategórie"

    Private _multiKategorieNaKartach As Boolean
    Private _oznacovatUzlyVMultikategoriach As Boolean
    Private _oznacovatVyssieUzlyVMultikategoriach As Boolean
    Private _zobrazovatVStromeMultikategorie As Boolean

    Private _gridKarietVsetkySklady As Boolean


#End Region 'Multikategórie

#Region "Varianty"

    Private _GridKarietVyberVarianty As Boolean
    ''' <summary>
    ''' String separator, Nothing until assigned. Code that joins or splits with it must handle
    ''' Nothing.
    ''' </summary>
    Private _variantyCisloOddelovac As String

#End Region 'Varianty

    Private _nezobrazovatNeplatneKartyPriVybere As Boolean
    Private _povolitDuplicityEAN As Boolean


#End Region 'Karty

#Region "Long textové polia"

    Private _hsNaSkladovychDokladoch As Boolean
    Private _hsNaCenovychPonukach As Boolean
    Private _vSNaFakturachDoslych As Boolean
    Private _VSOBJNaObjednavkachDoslych As Boolean

#End Region 'Long textové polia

#Region "Dátumy na dokladoch"

    Private _DatumExpediciePolozkaODPFV As Boolean

#End Region 'Dátumy na dokladoch

#Region "Preniest do dokladov testov"

    Private _prenasatTextyNaDoklady As Boolean


#Region "Duplikaty"

    Private _tlacDuplikatuPredaj As Boolean
    Private _tlacDuplikatuUhrada As Boolean

#End Region 'Duplikáty


#End Region 'Preniest do dokladov testov

#End Region 'Zobrazovanie stavov


#Region "Paragon"

    Private _paragonTlacitZlavy As Boolean

#End Region 'Paragon

#Region "Rožtek"

#Region "Preniest do dokladov testov"

    Private _MaskaHmotnostQR As String
    Private _roFiscalCesta As String
    Private _roPokladna As String
    Private _roUcet As String
    Private _roUcetPK As String
    Private _roHS As String
    ''' <summary>
    ''' The only Integer in this group; the surrounding fields are Strings that start as Nothing.
    ''' </summary>
    Private _roNazovTlac As Integer
    Private _roTypyDokladov As String
    Private _roTypyDoklKurzRozdiel As String
    Private _roDruhDokladu As String
    Private _roUcetKurzovehoZisku As String
    Private _roUcetKurzovejStraty As String

#End Region 'Preniest do dokladov testov

#End Region 'Rožtek

#Region "Ostatne"

#Region "Oasis agend"

    Private _acTypyPreNulovuSadzbu As String
    Private _acTypyPreSlovenskeIcdph As String

#End Region 'Oasis agend

    Private _prednastaveICOOrganizacie As String
    Private _pouziProdukcnyServerOasybriApi As Boolean

    Private _spustiSynchronizaciuPreLoginMeno As String

    ''' <summary>
    ''' The user is kept as a tUzivatel reference, while the field above keeps a login name as a
    ''' String. The two are separate fields, and neither is derived from the other here.
    ''' </summary>
    Private _spustiSynchronizaciuPreUzivatela As tUzivatel
#End Region 'Ostatne

#Region "Import starých dát"

#Region "Zapísať nový názov súboru dát do nastavení"


    ''' <summary>
    ''' Each numbered field has a second field with a "d" suffix beside it; the pairs are stored
    ''' independently.
    ''' </summary>
    Private _fenvariaTypDokladu1 As String
    Private _fenvariaTypDokladu1d As String
    Private _fenvariaTypDokladu2 As String
    Private _fenvariaTypDokladu2d As String
    Private _fenvariaTypDokladu3 As String
    Private _fenvariaTypDokladu3d As String
    Private _fenvariaSklad As String
    Private _fenvariaKarta As String


    Private _zatazenkaCesta As String
    Private _zatazenkaTypP As String
    Private _zatazenkaTypS As String
    Private _zatazenkaTypT As String
    Private _zatazenkaTypZ As String
    Private _zatazenkaVydaj As String
    Private _zatazenkaMaloobchod As String
    Private _zatazenkaPrefix As String
    Private _zatazenkaHotovost As String
    Private _zatazenkaDKP1 As String
    Private _zatazenkaDKP2 As String

    Private _tallatraTypDokladu As String
    Private _tallatraSklad As String
    Private _tallatraIdOrganizacie As String

    Private _obsaliaTypDokladu As String
    Private _obsaliaSklad As String
    Private _obsaliaIdOrganizacie As String
#End Region 'Zapísať nový názov súboru dát do nastavení


#End Region 'Import starých dát

#Region "Import XLS"

    Private _ediObjKarta As String

#End Region 'Import XLS

#Region "SolbeVio"

    Private _BjKrabicovyRezim As Boolean
    Private _BjNovaObrazovkaSkenovania As Boolean
    Private _BjResinSkladCislo As String
    ''' <summary>
    ''' Typed reference to tUzivatelSkupina, Nothing until assigned. The next field is an Integer
    ''' starting at 0.
    ''' </summary>
    Private _BjMajsterSkupina As tUzivatelSkupina
    Private _BjScanPrestoj As Integer

#End Region 'SolbeVio

#Region "Dvojzmenky"

    Private _dvojzmenka As Boolean

#End Region 'Dvojzmenky

#Region "Velux"

    Private _veluxKatalog As String
    Private _veluxIdPredajcu As String

#End Region 'Velux

#Region "Specialized"

    Private _specializedLocId As String
    Private _specializedUser As String
    Private _specializedKey As String


#End Region 'Specialized


#Region "Pohyby skladov"

    Private _starySposobPrepoctuKariet As Boolean

#Region "Šarže"

    Private _zakazatZaporNaSkladeSarze As Boolean
    Private _DoplnatSarzeVE As Boolean
    Private _NeponukatSarzePoDatumeExpiraciePriPrijme As Boolean
    Private _NeponukatSarzeSNulovymStavomPriVydaji As Boolean

#End Region 'Šarže

#Region "Sklad"

    Private _zakazatZaporNaSkladovejPozicii As Boolean

#End Region 'Sklad

#Region "Nakup"

    ''' <summary>
    ''' The explicit False initializer equals the Boolean default, so removing it changes no
    ''' behaviour.
    ''' </summary>
    Private _neponukatNakupnuCenuNaOBJV As Boolean = False

#End Region 'Nakup

#Region "Objednávky"

    Private _zakazVymazatObjAkJeZNejVygenerovanyDL As Boolean

#Region "Zálohové listy"

    Private _PovolitNaObjdVyssiuZalohu As Boolean

#End Region 'Zálohové listy


#End Region 'Objednávky

#End Region 'Pohyby skladov

#Region "Nastavenia organizacii"

    Private _vyrCisPovinne As Boolean
#Region "Nastavenie Organizácia"

    Private _nastavitDokladuHSOrganizacie As Boolean

#End Region 'Nastavenie Organizácia

#End Region 'Nastavenia organizacii

#Region "Dialogy"

    Private _ponechatPovodneOknoPriImportovaniPoloziek As Boolean
    Private _kopiaAktualnyDatum As Boolean
    Private _OtazkaObjdVybavitKorekciou As Boolean
    Private _OtazkaObjvVybavitKorekciou As Boolean

#End Region 'Dialogy

#Region "Vymazane polia"

#Region "Filtrovacia"

    Private _filtrovatObjNaDoklad As Boolean

#End Region 'Filtrovacia

#End Region 'Vymazane polia

#Region "Export/Import XLS"

    Private _ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou As Boolean
    Private _ralvevio_cestaPreExportImport As String
    Private _ralvevio_cestaPreExportOdberatel As String
    Private _ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty As Boolean

#End Region 'Export/Import XLS


#Region "Export/Import inych formatov"
    Private _edi_cestaPreImport As String
    Private _edi_cestaPreExport As String
    Private _edi_kodTypuDokladuPreImportObj As String
    Private _edi_cisloSkladuPreImportPoloziekObj As String
    Private _mrp_cestaPreImport As String
    Private _mrp_kodTypuObjVystavenejPreImport As String
#End Region 'Export/Import inych formatov

#Region "Ostatne"
    Private _prikazNaUhraduSHAR As Boolean
    Private _KorekciaPriCM As Boolean

#End Region

#Region "Uhrady a zapocty z fiskalnej pokladne"

    Private _genDavDoPoznNazovUctu As Boolean
    Private _GenDavZakazkyVsade As Boolean
    Private _GenDavZaokRozdielPripocitat As Boolean
    Private _NezapisovatGenUhradyZoZapoctovDoPenDennika As Boolean
    Private _genDavNezlucovatPolozkyFA As Boolean

    Private _genDavOtacatFiskalUhrady As Boolean
    Private _genDavZlucitKorekciuDPH As Boolean

#End Region 'Uhrady a zapocty z fiskalnej pokladne

#Region "Výroba a materiálová evidencia"

#Region "Výrobný príkaz"

    Private _VpMatViSumovatPolozky As Boolean
    ''' <summary>
    ''' Integer rather than Boolean, unlike its neighbours, so it can hold more than two states. It
    ''' starts at 0.
    ''' </summary>
    Private _vpMatViUvazovatStav As Integer
    Private _vyziadatSuhlasPreNeuvazovanieStavu As Boolean

#End Region 'Výrobný príkaz

#Region "Výrobný príkaz v module Oasis výroba"

    Private _vpKusovaVyroba As Boolean

    ''' <summary>
    ''' The four Decimal fields in this group each start at 0D.
    ''' </summary>
    Private _vyrobaKoefVR As Decimal
    Private _vyrobaKoefOPN As Decimal
    Private _vyrobaKoefSR As Decimal
    Private _vyrobaKoefMarza As Decimal

    Private _vpPovolitPrijemHVbezPrevodu As Boolean
    Private _vpPovolitCiastocneVybavenie As Boolean

    Private _vpKomponentare As Boolean

    Private _vpGenerovatUkoloveListky As Boolean

    Private _odbytHotovychVyrobkovPodlaObjednavok As Boolean

    Private _priTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP As Boolean

    Private _nevyzadovatDatumExpedicieNaPolVP As Boolean

#End Region 'Výrobný príkaz v module Oasis výroba

#End Region 'Výroba a materiálová evidencia


#Region "Kurzové rozdiely"

    ''' <summary>
    ''' These fields hold object references typed tDruhUctDokladu and tUcetAnalytika, each Nothing
    ''' until assigned.
    ''' </summary>
    Private _druhDokladuKR As tDruhUctDokladu
    Private _ucetKrZisk As tUcetAnalytika
    Private _ucetKrStrata As tUcetAnalytika
    Private _druhDokladuZavKR As tDruhUctDokladu
    Private _ucetZavKrZisk As tUcetAnalytika
    Private _ucetZavKrStrata As tUcetAnalytika
    ''' <summary>
    ''' Guid-typed rather than a reference to an object, unlike the fields around it. The same
    ''' applies to the Guid field at the end of this region.
    ''' </summary>
    Private _ciselnyRadUL As Guid
    Private _druhDokladuULplus As tDruhUctDokladu
    Private _ucetULNV As tUcetAnalytika
    Private _ucetULZSNV As tUcetAnalytika
    Private _druhDokladuULminus As tDruhUctDokladu
    Private _TypDokladuPrePrijemHV As Guid
#End Region 'Kurzové rozdiely

#Region "Intrastat a doprava zahranicie"

    ''' <summary>
    ''' Each field in this region without the PE suffix has a PE-suffixed partner of the same type.
    ''' The pairs are independent, so setting one does not fill its partner.
    ''' </summary>
    Private _dopravaIntrastat As tDopravaIntrastat
    Private _dopravaIntrastatPE As tDopravaIntrastat

    Private _IntrastatDodaciePodmienky As tIntrastatDodaciePodmienky
    Private _IntrastatDodaciePodmienkyPE As tIntrastatDodaciePodmienky

    Private _IntrastatDruhObchodu As tIntrastatDruhObchodu
    Private _IntrastatDruhObchoduPE As tIntrastatDruhObchodu

    Private _IntrastatRegion As tKraj
    Private _IntrastatRegionPE As tKraj

    ''' <summary>
    ''' The two thresholds are Decimal, starting at 0D. The matching codes are Strings, starting as
    ''' Nothing.
    ''' </summary>
    Private _intrastatPrahTransakcie As Decimal
    Private _intrastatPrahTransakciePE As Decimal
    Private _intrastatKodPrahuTransakcie As String
    Private _intrastatKodPrahuTransakciePE As String
    Private _intrastatAdresar As String
#End Region  'Intrastat a doprava zahranicie

#Region "Web obchod"


    Private _webObchodNazvyPlatiebParagon As String
    Private _webObchodNazvyPlatiebDobierka As String
    Private _webObchodNazvyPlatiebPrevod As String

    Private _typUK As String
    Private _skladUK As String

#End Region  'Web obchod

#Region "BaseLinker"


    Private _BaseLinkerUrl As String
    Private _BaseLinkerToken As String
    ''' <summary>
    ''' A Date field starts at Date.MinValue until set, so code comparing against it sees that value
    ''' on a fresh instance.
    ''' </summary>
    Private _BaseLinkerObjSyncDatum As Date

    ''' <summary>
    ''' Typed tWebObchod reference, Nothing until assigned.
    ''' </summary>
    Private _BaseLinkerVyberNastavenia As tWebObchod
    ''' <summary>
    ''' The three Integer IDs here start at 0. The warehouse type beside them is a String.
    ''' </summary>
    Private _seriesID As Integer
    Private _BaseLinkerInventoryID As Integer
    Private _BaseLinkerWarehouseID As Integer
    Private _BaseLinkerWarehouseType As String

#End Region 'BaseLinker

#Region "ClickEshop"

    Private _ClickEshopVyberNastavenia As tWebObchod
    Private _ClickEshopIdProjektu As String
    Private _ClickEshopMeno As String
    Private _ClickEshopHeslo As String

#End Region 'ClickEshop

#Region "Doprava zo GLS Nastavenia"

    Private _gLSConnectExe As String
    Private _gLSPriamoMDB As Boolean
    Private _gLSStatySMS As String
    Private _GLSAutomatickyTlacitStitky As Boolean

#End Region 'Doprava zo GLS Nastavenia

#Region "Doprava zo SDS Nastavenia"
    ''' <summary>
    ''' Enum-typed service choice, starting at the enum's zero value.
    ''' </summary>
    Private _sdsSluzba As eSdsSluzba

    Private _sDSAdresar As String
    Private _SDSAutomatickyTlacitStitky As Boolean

#Region "SDS API"

    Private _sdsApiUzivatel As String
    Private _sdsApiHeslo As String
    Private _sdsApiSenderID As String
    ''' <summary>
    ''' Typed tAdresa reference, Nothing until assigned.
    ''' </summary>
    Private _sdsApiZvozovaAdresa As tAdresa

#End Region 'SDS API
#End Region 'Doprava zo SDS

#Region "Chameelon"


    Private _CalririoAutomatickyTlacitStitky As Boolean
    Private _CalririoTlacitStitkyNaJednuStranu As Boolean
    Private _CalririoAPIKey As String
    Private _CalririoUseDemoUrl As Boolean
    ''' <summary>
    ''' Enum-typed label format, starting at the enum's zero value. The three notification flags
    ''' that follow start as False.
    ''' </summary>
    Private _CalririoLabelFormat As eCalririoLabelFormat
    Private _calririoNotifikaciaEmail As Boolean
    Private _calririoNotifikaciaTelefon As Boolean
    Private _calririoNotifikaciaSMS As Boolean
    Private _calririoPrednastavenyObal As String
#End Region 'Chameeleon

#Region "SPS Nastavenia"

    Private _sPSAdresar As String

#End Region 'SPS

#Region "UPS Nastavenia"

    Private _uPSAdresar As String
    Private _uPSOdosielatelID1 As String
    Private _uPSOdosielatelID2 As String
    ''' <summary>
    ''' An object reference of type tPripojenieFTP. The two Decimal amounts after it start at 0D.
    ''' </summary>
    Private _uPSPripojenieFTP As tPripojenieFTP
    Private _uPSpoistkaTuzemska As Decimal
    Private _uPSpoistkaZahranicna As Decimal

#End Region 'UPS Nastavenia

#Region "DPD"

    Private _dPDClientKey As String
    Private _dPDClientEmail As String
    Private _dPDAddressSenderId As String
    Private _dPDDelisId As String
    Private _dPDUseProductionUrl As Boolean
    ''' <summary>
    ''' A single Integer ID and a String of IDs are kept side by side as separate fields.
    ''' </summary>
    Private _dpdBankAccountId As Integer
    Private _dpdBankAccountsIds As String


    Private _dpdPripojenieFTP As tPripojenieFTP
    ''' <summary>
    ''' DateTime field, DateTime.MinValue until set.
    ''' </summary>
    Private _dpdDataSynchronizovane As DateTime

#End Region 'DPD

#Region "Kurier 123.sk"

    ''' <summary>
    ''' Each setting in this group is kept twice, once plain and once with a CZ suffix, as
    ''' independent fields of the same type.
    ''' </summary>
    Private _kurier123AddressSenderId As Integer
    Private _kurier123AddressSenderIdCZ As Integer
    Private _kurier123Username As String
    Private _kurier123UsernameCZ As String
    Private _kurier123Password As String
    Private _kurier123PasswordCZ As String
    Private _kurier123PosielatIban As Boolean
    Private _kurier123AutomatickyTlacitStitky As Boolean
    Private _kurier123SlovenskeApiPreCZ As Boolean

#End Region 'Kurier 123.sk


#Region "OBRAREL Nastavenia"

    Private _selvaVanKluc As String
    Private _obrarelMeno As String
    Private _obrarelHeslo As String
    Private _obrarelIdPartnera As String
    Private _obrarelUseProductionUrl As Boolean 'Produkcne, alebo testovacie URL
    Private _obrarelObneDorTestUrl As String 'Variabilna testovacia URL adresa

#End Region 'OBRAREL Nastavenia

#Region "eFaktura NASES"

    Private _efaktura As Boolean


    Private _eFakturyOdosielat As Boolean
    Private _eFakturyPrijimat As Boolean
    ''' <summary>
    ''' Typed tWfsTyp reference, Nothing until assigned.
    ''' </summary>
    Private _eFakturaTypSchvalovania As tWfsTyp
    Private _eFakturaNotifikacneMaily As String
    ''' <summary>
    ''' Both interval fields, and the day count further down, are Integers starting at 0.
    ''' </summary>
    Private _eFakturaNotifikaciaIntervalMinut As Integer
    Private _eFakturaAutoImportTypFaKod As String
    Private _eFakturaAutoImportTypPreddavkovejFaKod As String
    Private _eFakturaAutoImportZakladatKarty As Boolean
    Private _eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera As Boolean
    Private _eFakturaAutoImportCielovySkladCislo As String
    Private _eFakturaAutoImportPredvolenaKartaSkladCislo As String
    Private _eFakturaAutoImportPredvolenaKartaKatalogCislo As String
    Private _eFakturaAutoImportNazovPolozkyPodlaXml As Boolean
    Private _eFakturaAutoPrijimat As Boolean
    Private _eFakturaAutoImportovat As Boolean
    Private _eFakturaAutoPrijatieImportIntervalMinut As Integer
    Private _eFakturaAutoOdosielanieFaktury As Boolean
    Private _eFakturaAutoOdosielaniePreddavkoveFaktury As Boolean
    Private _eFakturaAutoOdosielaniePocetDni As Integer
    Private _eFakturaAutoOdosielaniePosunutSplatnost As Boolean
    Private _eFakturaAutoOdosielaniePrilohyDokladu As Boolean
    Private _eFakturaAutoOdosielanieCisloKarty As Boolean
    ''' <summary>
    ''' DateTime field, DateTime.MinValue until set.
    ''' </summary>
    Private _eFakturaAutoOdosielanieCas As DateTime
    Private _eFakturaDemo As Boolean
    Private _eFakturaDemoIbaOdosielanie As Boolean
    Private _eFakturaDemoClientID As String
    Private _eFakturaDemoClientSecret As String
#End Region 'eFaktura NASES

#Region "API pre eshopy"

    Private _apiPripojenie As String
    ''' <summary>
    ''' Date field, Date.MinValue until assigned.
    ''' </summary>
    Private _apiPoslednaSynchronizaciaKatalogu As Date

#End Region 'API pre eshopy


#Region "Packeta.sk"

    Private _packetaHeslo As String
    ''' <summary>
    ''' UInt32 holds 0 to 4,294,967,295. Converting a negative Integer into it raises
    ''' OverflowException under VB's default overflow checking.
    ''' </summary>
    Private _packetaDopravcaId As UInt32

#End Region 'Packeta.sk

#Region "Ostatne"

    ''' <summary>
    ''' Every Decimal in this group, including the credit amounts, starts at 0D.
    ''' </summary>
    Private _limitObjednavok As Decimal
    Private _koeficientCZ As Decimal
    Private _kurzCZ As Decimal
    Private _nastavMinMarzu As Decimal
    Private _testovaciMail As String
    Private _pouzitTestovaciMail As Boolean
    Private _icoPelvinoCZ As String
    Private _Tlaciaren As String
    Private _TlaciarenFV As String
    Private _pripojenieFTP As String
    ''' <summary>
    ''' The FA and OBJ fields share the eKreditObmedzenie type but are independent values.
    ''' </summary>
    Private _kreditObmedzenieFA As eKreditObmedzenie
    Private _KreditObmedzenieOBJ As eKreditObmedzenie
    Private _kredit As Decimal
    Private _prekrocenyODni As Integer
    Private _pripocitatNevybaveneObj As Boolean
    ''' <summary>
    ''' Enum-typed; it starts at the enum's zero value.
    ''' </summary>
    Private _kreditNevysporiadaneZalohy As eKreditObmedzenieNevysporiadaneZalohy
    Private _prekrocenyKredit As Decimal
    Private _rozpocitatOnNaObaly As Boolean
    Private _zmenaPredajnychCienPoZadaniON As Boolean
    Private _oznacitSkladKartuX As Boolean
    Private _notifikaciaSkladovaKarta As Boolean
    ''' <summary>
    ''' A tSablonaMail reference stored next to a separate String name field; neither is filled from
    ''' the other here.
    ''' </summary>
    Private _sablonaNotifikacie As tSablonaMail
    Private _sablonaNotifikacieNazov As String
    Private _mailyPreNotifikacie As String
    Private _disigOdstranitNepodpisane As Boolean
    Private _disigOdstranitPodpisane As Boolean
    Private _disigMailPreSumar As String
    Private _disigMailPreSkrytuKopiu As String
    Private _kontrolovatDuplicituKatCisel As Boolean
    Private _disigSablonaMailuNazov As String
    Private _priloha1 As String
    Private _priloha2 As String
    Private _priloha3 As String
    Private _vlastnePrilohy As String
    ''' <summary>
    ''' The two Integer counts here start at 0.
    ''' </summary>
    Private _pocetDniPosunutie As Integer
    Private _preskocPrvychX As Integer
    Private _nmvsHeaderLoginID As String
    Private _nmvsHeaderUserID As String
    Private _nmvsHeaderPassword As String
    Private _nmvsCertificateFilePath As String
    Private _nmvsPrivateKeyPassword As String
    Private _notifObjdPoznamka As String
    Private _notifObjdPopis As String
    ''' <summary>
    ''' Typed tUcetAnalytika reference, Nothing until assigned.
    ''' </summary>
    Private _UcetSpotrebnejDane As tUcetAnalytika

#End Region 'Ostatne

#Region "Rallevik"

    ''' <summary>
    ''' NonPersistent means XPO keeps no column for this property. It reads and writes other members
    ''' by name through GetMemberValue and SetMemberValue.
    ''' </summary>
    <NonPersistent()>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RallevikFormatCisloBoxuPocetZnakov", "Skenovanie úkolových lístkov - formát čísla boxu - musí byť presne x znakov (0 kontrolu vypne)")>
    <Description("Je možné zadať aj rozsah (15-16), počty znakov oddelené bodkočiarkou (15;16) alebo ich kombináciu (15-16;22); samostatná 0 kontrolu dĺžky vypne.")>
    Public Property RallevikFormatCisloBoxuPocetZnakov() As String
        Get
            ' XPClassInfo.FindMember returns Nothing when no member of that name is registered on
            ' the class. In that case the getter reports "0", the value the Description says
            ' switches the check off.
            If ClassInfo.FindMember("FormatCisloBoxuPocetZnakovVyber") Is Nothing Then
                Return "0"
            Else
                ' CStr of Nothing gives Nothing, which the IsNullOrWhiteSpace test below treats as
                ' blank.
                Dim vyber As String = CStr(GetMemberValue("FormatCisloBoxuPocetZnakovVyber"))
                ' A non-blank newer value wins. Otherwise the older member is returned, and
                ' Convert.ToString turns Nothing into an empty string. Example: newer "" and older
                ' 16 returns "16". Newer "15-16" returns "15-16" whatever the older member holds.
                Return If(String.IsNullOrWhiteSpace(vyber), Convert.ToString(GetMemberValue("FormatCisloBoxuPocetZnakov")), vyber)
            End If
        End Get

        Set(ByVal value As String)
            ' Blank or Nothing input becomes "0", and any other input is trimmed. Example: "
            ' 15-16 " becomes "15-16" before validation.
            Dim pocetZnakov As String = If(String.IsNullOrWhiteSpace(value), "0", value.Trim())
            ' Uses the stricter validator, which rejects commas before applying the general format
            ' rules.
            Dim chyba As String = DajRallevikChybuNovehoFormatuPoctuZnakov(pocetZnakov)
            If chyba IsNot Nothing Then
                ' Thrown before SetMemberValue, so a rejected value leaves the stored member
                ' unchanged. The parameter name reported is "value".
                Throw New ArgumentException(chyba, "value")
            End If
            ' Only the newer member is written. Because blank input was turned into "0", the
            ' stored value is never blank, so after any set the getter stops falling back to the
            ' older member.
            SetMemberValue("FormatCisloBoxuPocetZnakovVyber", pocetZnakov)
        End Set
    End Property

    ''' <summary>
    ''' Same rules as RallevikFormatCisloBoxuPocetZnakov, but backed by
    ''' "FormatSerioveCisloPocetZnakovVyber" with "FormatSerioveCisloPocetZnakov" as the
    ''' fallback.
    ''' </summary>
    <NonPersistent()>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RallevikFormatSerioveCisloPocetZnakov", "Skenovanie úkolových lístkov - formát sériového čísla - musí byť presne x znakov (0 kontrolu vypne)")>
    <Description("Je možné zadať aj rozsah (15-16), počty znakov oddelené bodkočiarkou (15;16) alebo ich kombináciu (15-16;22); samostatná 0 kontrolu dĺžky vypne.")>
    Public Property RallevikFormatSerioveCisloPocetZnakov() As String
        Get
            ' Same fallback as the box-number property: a class without the newer member reports
            ' "0".
            If ClassInfo.FindMember("FormatSerioveCisloPocetZnakovVyber") Is Nothing Then
                Return "0"
            Else
                Dim vyber As String = CStr(GetMemberValue("FormatSerioveCisloPocetZnakovVyber"))
                Return If(String.IsNullOrWhiteSpace(vyber), Convert.ToString(GetMemberValue("FormatSerioveCisloPocetZnakov")), vyber)
            End If
        End Get

        Set(ByVal value As String)
            ' Blank becomes "0" and other input is trimmed, so the stored value is never blank and
            ' the getter's fallback is no longer used afterwards.
            Dim pocetZnakov As String = If(String.IsNullOrWhiteSpace(value), "0", value.Trim())
            ' Shares the validator with the box-number property, so changing that function changes
            ' what both properties accept.
            Dim chyba As String = DajRallevikChybuNovehoFormatuPoctuZnakov(pocetZnakov)
            If chyba IsNot Nothing Then
                Throw New ArgumentException(chyba, "value")
            End If
            ' Reached only when validation returned Nothing.
            SetMemberValue("FormatSerioveCisloPocetZnakovVyber", pocetZnakov)
        End Set
    End Property

    ''' <summary>
    ''' Shared, so it can run without an instance. It returns Nothing when the format is accepted
    ''' and a message otherwise. The comma test runs first: "15,16" gets the comma message without
    ''' calling JePlatnyFormat, while "15;16" goes on to the general check. With AndAlso, a Nothing
    ''' format skips Contains and is passed straight to the general check.
    ''' </summary>
    Public Shared Function DajRallevikChybuNovehoFormatuPoctuZnakov(ByVal format As String) As String
        If format IsNot Nothing AndAlso format.Contains(",") Then
            Return "Čiarka nie je povolená. Viac dĺžok oddeľte bodkočiarkou, napríklad 15;16."
        Else
            Return DajRallevikChybuFormatuPoctuZnakov(format)
        End If
    End Function

    ''' <summary>
    ''' This is the general check with no comma rule. Whether a format passes depends only on
    ''' RallevikPocetZnakov.JePlatnyFormat. It returns Nothing when the format is accepted and a
    ''' fixed message otherwise.
    ''' </summary>
    Public Shared Function DajRallevikChybuFormatuPoctuZnakov(ByVal format As String) As String
        If RallevikPocetZnakov.JePlatnyFormat(format) Then
            Return Nothing
        Else
            Return "Zadajte počet znakov, rozsah (15-16) alebo hodnoty oddelené bodkočiarkou (15;16); samostatná 0 kontrolu dĺžky vypne."
        End If
    End Function

#End Region 'Rallevik

End Class
