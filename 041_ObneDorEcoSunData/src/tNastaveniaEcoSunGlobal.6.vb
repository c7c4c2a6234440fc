' Holds company-wide application settings as properties of one XPO persistent object, most of them
' on/off flags plus a few counts, a picture and a reference. Most properties keep their value in a
' private backing field and write it through SetPropertyValue, so XPO maps each to a column of
' this class's table and tracks changes before a save. PocetMRU, LimitPreUchovaniePozicie and
' StaryGridDataSourceLoad are NonPersistent and forward to oAplikaciaData.NastaveniaFw.Global, so
' those values live in that other object rather than in this row. The company stamp picture is a
' delayed member that is fetched only when first read. Each property's attributes pair a resource
' key in EcoSunDataRes with a default Slovak caption or description for the settings UI.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaEcoSunGlobal

  Inherits XPObjectObneDor

  ''' <summary>
  ''' Delayed names the holder field _peciatkaFirmy, so XPO leaves this column out of the initial
  ''' object load and reads the bytes from the database only on first access to Value; keep the name
  ''' string in step with the field or the lazy mapping breaks.
  ''' </summary>
  <Delayed("_peciatkaFirmy")>
  <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "PeciatkaFirmy", "Pečiatka firmy - obrázok")>
  <Nekopirovat>
  <VisibleForReport>
  <MemberDesignTimeVisibility(True)>
  Public Property PeciatkaFirmy As Byte()
    Get
      ' The first read here triggers the deferred load; DirectCast passes Nothing through
      ' unchanged, so a setting with no stamp yields Nothing rather than an empty array.
      Return DirectCast(_peciatkaFirmy.Value, Byte())
    End Get
    Set(value As Byte())
      ' Writing through the delayed holder rather than the field directly lets XPO count the
      ' picture as changed and include it in the next save, even when it was never loaded.
      _peciatkaFirmy.Value = value
    End Set
  End Property

  ''' <summary>
  ''' A reference to a tSkNace object, stored by XPO as a key column pointing at that object's row;
  ''' no association attribute is present, so it is a plain one-way link.
  ''' </summary>
  <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SkNaceFirmy", "SkNace firmy")>
  <Nekopirovat>
  Public Property SkNaceFirmy As tSkNace
    Get
      Return _SkNaceFirmy
    End Get
    Set(value As tSkNace)
      ' SetPropertyValue compares the old and new reference, stores the new one and raises change
      ' notification only when they differ; assigning Nothing clears the link.
      SetPropertyValue("SkNaceFirmy", _SkNaceFirmy, value)
    End Set
  End Property

  ''' <summary>
  ''' Plain persisted flag; with SetPropertyValue, setting True when it is already True neither
  ''' raises a change notification nor marks the object modified.
  ''' </summary>
  <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Wizard", "Wizard")>
  Public Property Wizard As Boolean
    Get
      Return _Wizard
    End Get
    Set(value As Boolean)
      SetPropertyValue("Wizard", _Wizard, value)
    End Set
  End Property

  ''' <summary>
  ''' Separate persisted flag from Wizard; the two are read and written independently, and nothing
  ''' here couples them.
  ''' </summary>
  <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "WizardPAM", "WizardPAM")>
  Public Property WizardPAM As Boolean
    Get
      Return _WizardPAM
    End Get
    Set(value As Boolean)
      SetPropertyValue("WizardPAM", _WizardPAM, value)
    End Set
  End Property


  ''' <summary>
  ''' Carries no attributes at all, so it gets no localized caption or description, yet XPO still
  ''' persists it because it is a public read/write property of a persistent class.
  ''' </summary>
  Public Property PokrocileNastrojeAnalyzy As Boolean
    Get
      Return _PokrocileNastrojeAnalyzy
    End Get
    Set(value As Boolean)
      SetPropertyValue("PokrocileNastrojeAnalyzy", _PokrocileNastrojeAnalyzy, value)
    End Set
  End Property

  ''' <summary>
  ''' NonPersistent keeps this property out of the table mapping; the value shown and edited here
  ''' belongs to the framework's global settings object.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPocetMRU", "EcoSunDataRes", "Počet zapamätaných textov v MRU prvkoch (poznámky v pokladni, banke, denníku...)")>
  <NonPersistent>
  <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "PocetMRU", "Počet položiek v MRU prvkoch")>
  Public Property PocetMRU() As Integer
    Get
      ' Reads straight through the chain on every call with no cached copy, so a change made
      ' elsewhere to NastaveniaFw.Global shows up here at once; if oAplikaciaData or NastaveniaFw
      ' is Nothing the read throws NullReferenceException.
      Return Me.oAplikaciaData.NastaveniaFw.Global.PocetMRU
    End Get
    Set(ByVal value As Integer)
      ' The write bypasses SetPropertyValue, so this object is neither marked modified nor raises
      ' a change event; saving this object does not store the value.
      Me.oAplikaciaData.NastaveniaFw.Global.PocetMRU = value
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag read by code that handles newly typed town names; here it is only stored and
  ''' returned.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalUkladatMesto", "EcoSunDataRes", "Ukladať novo zadané mesto do databázy miest")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "UkladatMesto", "Ukladať nové mestá")>
  Public Property UkladatMesto As Boolean
    Get
      Return _ukladatMesto
    End Get
    Set(value As Boolean)
      SetPropertyValue("UkladatMesto", _ukladatMesto, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag; the stored value is independent of UkladatMesto, so both may be on at once.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNekontrolovatMestoPSC", "EcoSunDataRes", "Nekontrolať mesto a PSČ na číselníku obcí")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NekontrolovatMestoPSC", "Nekontrolať mesto a PSČ na číselníku obcí")>
  Public Property NekontrolovatMestoPSC As Boolean
    Get
      Return _nekontrolovatMestoPSC
    End Get
    Set(value As Boolean)
      SetPropertyValue("NekontrolovatMestoPSC", _nekontrolovatMestoPSC, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag for whether the organization identifier is used; only storage and change
  ''' tracking happen here.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNepouzivatIDOrganizacie", "EcoSunDataRes", "Nepoužívať identifikačné číslo organizácie")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NepouzivatIDOrganizacie", "Nepoužívať ID organizácie")>
  Public Property NepouzivatIDOrganizacie As Boolean
    Get
      Return _nepouzivatIDOrganizacie
    End Get
    Set(value As Boolean)
      SetPropertyValue("NepouzivatIDOrganizacie", _nepouzivatIDOrganizacie, value)
    End Set
  End Property

  ''' <summary>
  ''' Uses the plain System.ComponentModel Description attribute with fixed text instead of a
  ''' localized resource key, so this description stays the same whatever the UI language.
  ''' </summary>
  <Description("Do VFP zoznamu organizácii sa neaktualizujú spätne niektoré údaje z Crm (DobaSplatnosti, Kredit, PrekrocenyKredit, PrekrocenyODni)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VfpImportNoCrmExpDodod1", "Neaktualizovať kredity do VFP")>
  Public Property VfpImportNoCrmExpDodod1 As Boolean
    Get
      ' Plain field read; the default False applies until a value is saved.
      Return _vfpImportNoCrmExpDodod1
    End Get
    Set(value As Boolean)
      SetPropertyValue("VfpImportNoCrmExpDodod1", _vfpImportNoCrmExpDodod1, value)
    End Set
  End Property

  ''' <summary>
  ''' First of seven independent flags, one per table (catalog, organizations, trade, service,
  ''' project, order and complaint cases, devices), each choosing a tree layout of categories for
  ''' that table alone.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromKatalog", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľkách katalógu a kariet")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromKatalog", "Používať stromové členenie kategórií v katalógu a kartách")>
  Public Property PouzivatKategorieStromKatalog As Boolean
    Get
      Return _pouzivatKategorieStromKatalog
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromKatalog", _pouzivatKategorieStromKatalog, value)
    End Set
  End Property

  ''' <summary>
  ''' Same pattern as the catalog flag; switching one table's tree view leaves the other six
  ''' untouched.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromOrganizacie", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke organizácií")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromOrganizacie", "Používať stromové členenie kategórií v organizácií")>
  Public Property PouzivatKategorieStromOrganizacie As Boolean
    Get
      Return _pouzivatKategorieStromOrganizacie
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromOrganizacie", _pouzivatKategorieStromOrganizacie, value)
    End Set
  End Property

  ''' <summary>
  ''' Case tables get one flag per case type rather than one shared flag, so each type can be
  ''' switched separately.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromPripadObchod", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke obchodných prípadov")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromPripadObchod", "Používať stromové členenie kategórií v obchodných prípadoch")>
  Public Property PouzivatKategorieStromPripadObchod As Boolean
    Get
      Return _pouzivatKategorieStromPripadObchod
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromPripadObchod", _pouzivatKategorieStromPripadObchod, value)
    End Set
  End Property

  ''' <summary>
  ''' Independent per-type flag for service cases, stored in its own column.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromPripadServis", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke servisných prípadov")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromPripadServis", "Používať stromové členenie kategórií v servisných prípadoch")>
  Public Property PouzivatKategorieStromPripadServis As Boolean
    Get
      Return _pouzivatKategorieStromPripadServis
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromPripadServis", _pouzivatKategorieStromPripadServis, value)
    End Set
  End Property

  ''' <summary>
  ''' Independent per-type flag for project cases.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromPripadProjekt", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke projektov")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromPripadProjekt", "Používať stromové členenie kategórií v projektoch")>
  Public Property PouzivatKategorieStromPripadProjekt As Boolean
    Get
      Return _pouzivatKategorieStromPripadProjekt
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromPripadProjekt", _pouzivatKategorieStromPripadProjekt, value)
    End Set
  End Property

  ''' <summary>
  ''' Independent per-type flag for order cases.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromPripadZakazka", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke zákaziek")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromPripadZakazka", "Používať stromové členenie kategórií v zákazkach")>
  Public Property PouzivatKategorieStromPripadZakazka As Boolean
    Get
      Return _pouzivatKategorieStromPripadZakazka
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromPripadZakazka", _pouzivatKategorieStromPripadZakazka, value)
    End Set
  End Property

  ''' <summary>
  ''' Independent per-type flag for complaint cases.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromPripadReklamacia", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke reklamácií")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromPripadReklamacia", "Používať stromové členenie kategórií v reklamáciách")>
  Public Property PouzivatKategorieStromPripadReklamacia As Boolean
    Get
      Return _pouzivatKategorieStromPripadReklamacia
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromPripadReklamacia", _pouzivatKategorieStromPripadReklamacia, value)
    End Set
  End Property

  ''' <summary>
  ''' Last flag in the tree-category group, for the devices table.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivatKategorieStromZariadenia", "EcoSunDataRes", "Používať stromové členenie kategórií v tabuľke zariadení")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzivatKategorieStromZariadenia", "Používať stromové členenie kategórií v zariadeniach")>
  Public Property PouzivatKategorieStromZariadenia As Boolean
    Get
      Return _pouzivatKategorieStromZariadenia
    End Get
    Set(value As Boolean)
      SetPropertyValue("PouzivatKategorieStromZariadenia", _pouzivatKategorieStromZariadenia, value)
    End Set
  End Property

  ''' <summary>
  ''' Batch size for importing records from the VFP application; the stored value bounds how many
  ''' records one import batch takes.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalVfpImportDavkaPocet", "EcoSunDataRes", "Počet záznamov v importnej dávke z VFP aplikácie (príliš veľké číslo môže viesť k pádu aplikácie)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VfpImportDavkaPocet", "Počet záznamov v importnej dávke VFP")>
  Public Property VfpImportDavkaPocet As Integer
    Get
      Return _vfpImportDavkaPocet
    End Get
    Set(value As Integer)
      ' No range check happens here: zero, negative or very large numbers are stored exactly as
      ' given, so any limit must be enforced by the editor or by the import code that reads it.
      SetPropertyValue("VfpImportDavkaPocet", _vfpImportDavkaPocet, value)
    End Set
  End Property

  ''' <summary>
  ''' The description states a 1 to 15 range with a fallback to 5 places, but this property does not
  ''' apply either rule itself.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPocetDesatinnychMiestKurz", "EcoSunDataRes", "Počet desatinných miest pre zadanie kurzu (1-15). Pri inom nastavení sa bude zadávať na 5 desatinných miest.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PocetDesatinnychMiestKurz", "Počet desatinných miest pre zadanie kurzu")>
  Public Property PocetDesatinnychMiestKurz As Integer
    Get
      Return _pocetDesatinnychMiestKurz
    End Get
    Set(value As Integer)
      ' Stores any Integer unchanged, for example 20 stays 20 and 0 stays 0; mapping an
      ' out-of-range value to 5 is left to whoever reads the setting.
      SetPropertyValue("PocetDesatinnychMiestKurz", _pocetDesatinnychMiestKurz, value)
    End Set
  End Property

  ''' <summary>
  ''' NonPersistent like PocetMRU, delegating to the framework global settings; per its description
  ''' 0 means no limit.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalLimitPreUchovaniePozicie", "EcoSunDataRes", "Maximálny počet záznamov, pri ktorom sa v zoznamoch uchová pôvodná pozícia pri triedení a filtrovaní. Hodnota 0 znamená bez limitu. Odporučaná hodnota pri spomalení je 50 000 a vyššie.")>
  <NonPersistent>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "LimitPreUchovaniePozicie", "Limit záznamov pre uchovanie pozície")>
  Public Property LimitPreUchovaniePozicie() As Integer
    Get
      ' Read-through with no local copy; the value is whatever NastaveniaFw.Global currently
      ' holds.
      Return Me.oAplikaciaData.NastaveniaFw.Global.LimitPreUchovaniePozicie
    End Get
    Set(ByVal value As Integer)
      ' Forwarded write that leaves this object unmodified; it is stored only if the framework
      ' settings object is saved.
      Me.oAplikaciaData.NastaveniaFw.Global.LimitPreUchovaniePozicie = value
    End Set
  End Property

  ''' <summary>
  ''' Another NonPersistent property whose value is routed to the framework global settings instead
  ''' of a column of this table.
  ''' </summary>
  <Description("Starý, pomalší spôsob načítania dát v okne typu Grid (tabuľkové zobrazenie dát).")>
  <NonPersistent>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "StaryGridDataSourceLoad", "Starý spôsob načítania dát v Grid okne")>
  Public Property StaryGridDataSourceLoad As Boolean
    Get
      ' Returns the constant False instead of reading NastaveniaFw.Global, so a bound editor
      ' always shows the option off, whatever was last written.
      Return False
    End Get
    Set(ByVal value As Boolean)
      ' Passes the new value to the framework settings, which is the only place the setting takes
      ' effect.
      Me.oAplikaciaData.NastaveniaFw.Global.StaryGridDataSourceLoad = value
    End Set
  End Property

  ''' <summary>
  ''' Start of the group of new-look switches; each screen area has its own persisted flag, so they
  ''' can be switched on one at a time.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladPrace", "EcoSunDataRes", "Nový vzhľad zoznamov a formulárov výkazu práce")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladPrace", "Nový vzhľad výkazu práce")>
  Public Property NovyVzhladPrace As Boolean
    Get
      Return _novyVzhladPrace
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladPrace", _novyVzhladPrace, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted switch for the new look of person lists and forms.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladOsoby", "EcoSunDataRes", "Nový vzhľad zoznamov a formulárov osôb")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladOsoby", "Nový vzhľad osôb")>
  Public Property NovyVzhladOsoby As Boolean
    Get
      Return _novyVzhladOsoby
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladOsoby", _novyVzhladOsoby, value)
    End Set
  End Property

  ''' <summary>
  ''' The organization list and the organization form have separate switches, so one can use the new
  ''' look while the other does not.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladOrganizacieZoznam", "EcoSunDataRes", "Nový vzhľad zoznamu organizácií")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladOrganizacieZoznam", "Nový vzhľad zoznamu organizácií")>
  Public Property NovyVzhladOrganizacieZoznam As Boolean
    Get
      Return _novyVzhladOrganizacieZoznam
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladOrganizacieZoznam", _novyVzhladOrganizacieZoznam, value)
    End Set
  End Property

  ''' <summary>
  ''' Persistent maps this property to a column named NovyVzhladOrganizacie, which differs from the
  ''' property name; renaming the property is safe, but changing this string points it at a
  ''' different column.
  ''' </summary>
  <Persistent("NovyVzhladOrganizacie")>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladOrganizacieFormular", "EcoSunDataRes", "Nový vzhľad formulára organizácií")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladOrganizacieFormular", "Nový vzhľad formulára organizácií")>
  Public Property NovyVzhladOrganizacieFormular As Boolean
    Get
      Return _NovyVzhladOrganizacieFormular
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladOrganizacieFormular", _NovyVzhladOrganizacieFormular, value)
    End Set
  End Property

  ''' <summary>
  ''' Mapped to the column GridProjektNew, so existing stored values are read from that column
  ''' despite the property's wider name.
  ''' </summary>
  <Persistent("GridProjektNew")>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladPripadyZoznam", "EcoSunDataRes", "Nový vzhľad zoznamov prípadov")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladPripadyZoznam", "Nový vzhľad zoznamu prípadov")>
  Public Property NovyVzhladPripadyZoznam As Boolean
    Get
      Return _NovyVzhladPripadyZoznam
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladPripadyZoznam", _NovyVzhladPripadyZoznam, value)
    End Set
  End Property

  ''' <summary>
  ''' Covers forms of all case types together, unlike the category-tree flags, which are split per
  ''' type.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladPripadyFormulare", "EcoSunDataRes", "Nový vzhľad formulárov prípadov (obchod, servis, projekt, ...)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladPripadyFormulare", "Nový vzhľad formulárov prípadov")>
  Public Property NovyVzhladPripadyFormulare As Boolean
    Get
      Return _novyVzhladPripadyFormulare
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladPripadyFormulare", _novyVzhladPripadyFormulare, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag for showing the current tree branch in case pickers.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalStromovyVyberPripad", "EcoSunDataRes", "Vo výberoch prípadov sa zobrazuje aj aktuálnu vetva stromu prípadu.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "StromovyVyberPripad", "Zobrazenie vetvy vo výbere prípadov")>
  Public Property StromovyVyberPripad As Boolean
    Get
      Return _stromovyVyberPripad
    End Get
    Set(value As Boolean)
      SetPropertyValue("StromovyVyberPripad", _stromovyVyberPripad, value)
    End Set
  End Property

  ''' <summary>
  ''' The display name key PripadStromAjCislo differs from the property name PripadVetvaAjCislo;
  ''' resource lookups use the key string given here.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPripadVetvaAjCislo", "EcoSunDataRes", "Pri zapnutej voľbe bude vo vetvách a úrovniach uvedené číslo prípadu a popis prípadu, inak len popis.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PripadStromAjCislo", "Vo vetvách a úrovniach uvádzať aj číslo prípadu")>
  Public Property PripadVetvaAjCislo As Boolean
    Get
      Return _PripadVetvaAjCislo
    End Get
    Set(value As Boolean)
      SetPropertyValue("PripadVetvaAjCislo", _PripadVetvaAjCislo, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag for showing the case number in case pickers; stored separately from
  ''' PripadVetvaAjCislo, which governs branch and level text.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalVyberPripadCislo", "EcoSunDataRes", "Vo výberoch prípadov sa zobrazuje aj číslo prípadu.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyberPripadCislo", "Zobrazenie čísla prípadu vo výbere prípadov")>
  Public Property VyberPripadCislo As Boolean
    Get
      Return _vyberPripadCislo
    End Get
    Set(value As Boolean)
      SetPropertyValue("VyberPripadCislo", _vyberPripadCislo, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag for showing the device category in the device picker on a case.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalVyberPripadKategoria", "EcoSunDataRes", "Vo výbere zariadení na prípade sa zobrazuje aj kategória zariadenia.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyberPripadKategoria", "Zobrazenie kategórie zariadenia vo výbere zariadení na prípade")>
  Public Property VyberPripadKategoria As Boolean
    Get
      Return _vyberPripadKategoria
    End Get
    Set(value As Boolean)
      SetPropertyValue("VyberPripadKategoria", _vyberPripadKategoria, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag read when a device's organization changes; here it is only stored and returned.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalZmenaOrgNaZariadeniNemeniPripad", "EcoSunDataRes", "Zmena organizácie na zariadení nezmení organizáciu na prípadoch naviazaných na zariadenie.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZmenaOrgNaZariadeniNemeniPripad", "Zmena organizácie na zariadení nezmení organizáciu na prípadoch")>
  Public Property ZmenaOrgNaZariadeniNemeniPripad As Boolean
    Get
      Return _zmenaOrgNaZariadeniNemeniPripad
    End Get
    Set(value As Boolean)
      SetPropertyValue("ZmenaOrgNaZariadeniNemeniPripad", _zmenaOrgNaZariadeniNemeniPripad, value)
    End Set
  End Property

  ''' <summary>
  ''' Turns on the duplicate check on organization name plus billing address described in its text;
  ''' this property only stores the flag.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalDuplicitaOrganizaciaAdresa", "EcoSunDataRes", "Nedovolí zapísať viac organizácií s rovnakým názvom a rovnakou fakturačnou adresou.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DuplicitaOrganizaciaAdresa", "Kontrolovať duplicitu organizácií a ich adries")>
  Public Property DuplicitaOrganizaciaAdresa As Boolean
    Get
      Return _duplicitaOrganizaciaAdresa
    End Get
    Set(value As Boolean)
      SetPropertyValue("DuplicitaOrganizaciaAdresa", _duplicitaOrganizaciaAdresa, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted switch for the new look of the task form, independent of the other new-look flags.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalNovyVzhladUlohyFormular", "EcoSunDataRes", "Nový vzhľad formulára úloh")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NovyVzhladUlohyFormular", "Nový vzhľad formulára úloh")>
  Public Property NovyVzhladUlohyFormular As Boolean
    Get
      Return _novyVzhladUlohyFormular
    End Get
    Set(value As Boolean)
      SetPropertyValue("NovyVzhladUlohyFormular", _novyVzhladUlohyFormular, value)
    End Set
  End Property

  ''' <summary>
  ''' First of six flags that each make one organization field mandatory: contact person, email,
  ''' phone, mobile, short name and contact source.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalKontaktOsobaPovinnaNaOrg", "EcoSunDataRes", "Kontaktná osoba je povinná na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KontaktOsobaPovinnaNaOrg", "Povinná kontakt.osoba na organizácii")>
  Public Property KontaktOsobaPovinnaNaOrg As Boolean
    Get
      Return _kontaktOsobaPovinnaNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("KontaktOsobaPovinnaNaOrg", _kontaktOsobaPovinnaNaOrg, value)
    End Set
  End Property

  ''' <summary>
  ''' Flags in this group are separate columns, so any combination of mandatory fields may be set.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalMailAdresaPovinnaNaOrg", "EcoSunDataRes", "Mailová adresa je povinná na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MailAdresaPovinnaNaOrg", "Povinný mail na organizácii")>
  Public Property MailAdresaPovinnaNaOrg As Boolean
    Get
      Return _mailAdresaPovinnaNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("MailAdresaPovinnaNaOrg", _mailAdresaPovinnaNaOrg, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag making the phone number mandatory on an organization.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalTelCisloPovinneNaOrg", "EcoSunDataRes", "Telefónne číslo je povinné na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TelCisloPovinneNaOrg", "Povinný telefón na organizácii")>
  Public Property TelCisloPovinneNaOrg As Boolean
    Get
      Return _telCisloPovinneNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("TelCisloPovinneNaOrg", _telCisloPovinneNaOrg, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag making the mobile number mandatory on an organization.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalMobilCisloPovinneNaOrg", "EcoSunDataRes", "Mobilné číslo je povinné na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MobilCisloPovinneNaOrg", "Povinný mobil na organizácii")>
  Public Property MobilCisloPovinneNaOrg As Boolean
    Get
      Return _MobilCisloPovinneNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("MobilCisloPovinneNaOrg", _MobilCisloPovinneNaOrg, value)
    End Set
  End Property

  ''' <summary>
  ''' Persisted flag making the short name mandatory on an organization.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalSkratNazovPovinnyNaOrg", "EcoSunDataRes", "Skrátený názov je povinný na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SkratNazovPovinnyNaOrg", "Povinný skrátený názov na organizácii")>
  Public Property SkratNazovPovinnyNaOrg As Boolean
    Get
      Return _skratNazovPovinnyNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("SkratNazovPovinnyNaOrg", _skratNazovPovinnyNaOrg, value)
    End Set
  End Property

  ''' <summary>
  ''' Last of the mandatory-field flags; like the others it only stores the choice, with False by
  ''' default until saved otherwise.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalZdrojKontaktuPovinnyNaOrg", "EcoSunDataRes", "Zdroj kontaktu je povinný na organizácii")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZdrojKontaktuPovinnyNaOrg", "Povinný zdroj kontaktu na organizácii")>
  Public Property ZdrojKontaktuPovinnyNaOrg As Boolean
    Get
      Return _zdrojKontaktuPovinnyNaOrg
    End Get
    Set(value As Boolean)
      SetPropertyValue("ZdrojKontaktuPovinnyNaOrg", _zdrojKontaktuPovinnyNaOrg, value)
    End Set
  End Property

End Class
