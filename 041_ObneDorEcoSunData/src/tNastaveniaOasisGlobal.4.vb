' Holds a block of application-wide switches on the settings object. Each property has a
' display-name attribute and a description attribute, and all but one keep their value in a
' private backing field that is written through SetPropertyValue. Most properties are Boolean
' on/off flags. VariantyTypZobrazenia, ZakazkyNaPolozkach and ZakazkyNaPolozkachN hold enum
' choices instead. The properties only store and expose values; the behaviour they switch happens
' in whatever code reads them. VyberKarietVlastneStlpce is the exception: it is NonPersistent and
' forwards both reads and writes to the per-user settings reached through
' AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.
Imports DevExpress.Xpo
Imports System.ComponentModel

Partial Public Class tNastaveniaOasisGlobal
  Inherits XpoEcoSun

  ''' <summary>
  ''' The two attributes take their arguments in different orders. DXLocalizedDescription takes the
  ''' owning type, then the resource key, then the resource set name "EcoSunDataRes", then default
  ''' text. DXDisplayName takes the resource set name before the key. Keep this order when copying a
  ''' pair for a new setting, or the lookup will use the wrong strings.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeponukatVytvoritZapocetPriDobropiseTarchopise", "EcoSunDataRes", "Pri uložení dobropisu/ťarchopisu program nezobrazí dialóg pre vytvorenie zápočtu.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalNeponukatVytvoritZapocetPriDobropiseTarchopise", "Pri uložení dobropisu/ťarchopisu program neponúkne vytvoriť zápočet")>
  Public Property NeponukatVytvoritZapocetPriDobropiseTarchopise As Boolean
    Get
      ' The getter returns the backing field unchanged, so it reports whatever value was loaded
      ' with the record or last assigned through the setter.
      Return _neponukatVytvoritZapocetPriDobropiseTarchopise
    End Get
    Set(value As Boolean)
      ' SetPropertyValue gets the field ByRef together with the name produced by NameOf. This lets
      ' the XPO helper compare the old and new values, assign the field and raise the change
      ' notification under the matching property name. Assigning the field directly would bypass
      ' that notification, so the edit would not be tracked as a change of this object.
      SetPropertyValue(NameOf(NeponukatVytvoritZapocetPriDobropiseTarchopise), _neponukatVytvoritZapocetPriDobropiseTarchopise, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNastavitPriznakUPriNulovomPredpise", "EcoSunDataRes", "Pri nulovom predpise v salde nastaviť príznak uhradenosti na 'U'.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastavitPriznakUPriNulovomPredpise", "Pri nulovom predpise v salde nastaviť príznak uhradenosti na 'U'")>
  Public Property NastavitPriznakUPriNulovomPredpise As Boolean
    Get
      ' Reading this flag has no side effects; any change to the paid flag on ledger entries is
      ' made by the code that checks it.
      Return _nastavitPriznakUPriNulovomPredpise
    End Get
    Set(value As Boolean)
      ' Because the name comes from NameOf rather than a string literal, renaming the property
      ' also renames the notification. The resource keys in the attributes above are literals and
      ' stay as written.
      SetPropertyValue(NameOf(NastavitPriznakUPriNulovomPredpise), _nastavitPriznakUPriNulovomPredpise, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZjednoduseneRozvozy", "EcoSunDataRes", "Používať zjednodušené rozvozy.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZjednoduseneRozvozy", "Zjednodušené rozvozy")>
  Public Property ZjednoduseneRozvozy As Boolean
    Get
      ' Like every persisted flag in this block, the getter holds no logic; a caller that needs
      ' simplified delivery handling must read this value at the point of use.
      Return _zjednoduseneRozvozy
    End Get
    Set(value As Boolean)
      ' The setter only records the value, so switching it on or off changes nothing until some
      ' other code consults it.
      SetPropertyValue(NameOf(ZjednoduseneRozvozy), _zjednoduseneRozvozy, value)
    End Set
  End Property

  ''' <summary>
  ''' This uses the plain System.ComponentModel Description, so its text is fixed and not looked up
  ''' in EcoSunDataRes. Only the display name below goes through the resource set, unlike the
  ''' neighbouring settings that localize both.
  ''' </summary>
  <Description("Režim uplatňovania DPH až po prijatej platbe podľa §68d")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Paragraf68d", "Paragraf 68d")>
  Public Property Paragraf68d As Boolean
    Get
      Return _paragraf68d
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(Paragraf68d), _paragraf68d, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVariantyTypZobrazenia", "EcoSunDataRes", "Spôsob zobrazovania variantov")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VariantyTypZobrazenia", "Zobrazenie variantov")>
  Public Property VariantyTypZobrazenia As eVariantyTypZobrazenia
    Get
      ' The value is an eVariantyTypZobrazenia member rather than a Boolean, so callers branch on
      ' the enum instead of testing true or false.
      Return _variantyTypZobrazenia
    End Get
    Set(value As eVariantyTypZobrazenia)
      ' XPO stores an enum property by its underlying numeric value. Renumbering or reordering
      ' eVariantyTypZobrazenia members would change how values already saved in existing records
      ' are read back.
      SetPropertyValue(NameOf(VariantyTypZobrazenia), _variantyTypZobrazenia, value)
    End Set
  End Property

  ''' <summary>
  ''' ZakazkyNaPolozkach and ZakazkyNaPolozkachN below share the eZakazkyNaPolozkach type and the
  ''' same display text, but each has its own field. Setting one never changes the other. This one
  ''' carries a fixed, non-localized Description, while the N variant uses the localized one.
  ''' </summary>
  <Description("Výber časti dokladu pre evidovanie zákazok")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazkyNaPolozkach", "Zákazky na položkách dokladov")>
  Public Property ZakazkyNaPolozkach As eZakazkyNaPolozkach
    Get
      Return _zakazkyNaPolozkach
    End Get
    Set(value As eZakazkyNaPolozkach)
      ' This enum is persisted by its numeric value, so the same caution about reordering
      ' eZakazkyNaPolozkach members applies here and to ZakazkyNaPolozkachN.
      SetPropertyValue(NameOf(ZakazkyNaPolozkach), _zakazkyNaPolozkach, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazkyNaPolozkachN", "EcoSunDataRes", "Výber časti dokladu pre evidovanie zákazok")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazkyNaPolozkachN", "Zákazky na položkách dokladov")>
  Public Property ZakazkyNaPolozkachN As eZakazkyNaPolozkach
    Get
      Return _zakazkyNaPolozkachN
    End Get
    Set(value As eZakazkyNaPolozkach)
      ' This writes only _zakazkyNaPolozkachN. Code that must keep both contract settings in step
      ' has to assign ZakazkyNaPolozkach separately.
      SetPropertyValue(NameOf(ZakazkyNaPolozkachN), _zakazkyNaPolozkachN, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrecislovatDokladyUhradeneCezShop", "EcoSunDataRes", "Povoliť prečíslovať doklady typu 200, 215, 217 a 218 ak boli uhradené cez SHOP")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrecislovatDokladyUhradeneCezShop", "Povoliť prečíslovať doklady ak boli uhradené cez SHOP")>
  Public Property PrecislovatDokladyUhradeneCezShop As Boolean
    Get
      Return _precislovatDokladyUhradeneCezShop
    End Get
    Set(value As Boolean)
      ' This stores only the permission flag; the check on which documents may be renumbered is
      ' made wherever the flag is read.
      SetPropertyValue(NameOf(PrecislovatDokladyUhradeneCezShop), _precislovatDokladyUhradeneCezShop, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOdoslatFakturyPoVygenerovani", "EcoSunDataRes", "Odoslať faktúry mailom hneď po vygenerovaní z OBJD")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OdoslatFakturyPoVygenerovani", "Odoslať faktúry mailom hneď po vygenerovaní z OBJD")>
  Public Property OdoslatFakturyPoVygenerovani As Boolean
    Get
      Return _odoslatFakturyPoVygenerovani
    End Get
    Set(value As Boolean)
      ' This flag and OdoslatVydajPoVygenerovaniZWebu below are independent switches for two
      ' different mailing cases; turning one on leaves the other as it was.
      SetPropertyValue(NameOf(OdoslatFakturyPoVygenerovani), _odoslatFakturyPoVygenerovani, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOdoslatVydajPoVygenerovaniZWebu", "EcoSunDataRes", "Odoslať výdaj interný mailom hneď po vygenerovaní z webovej aplikácie na email. adresu organizácie")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OdoslatVydajPoVygenerovaniZWebu", "Odoslať výdaj interný mailom hneď po vygenerovaní z webovej aplikácie")>
  Public Property OdoslatVydajPoVygenerovaniZWebu As Boolean
    Get
      Return _odoslatVydajPoVygenerovaniZWebu
    End Get
    Set(value As Boolean)
      ' Storing this flag does not send anything; it only records the choice for the code that
      ' generates the internal issue from the web application.
      SetPropertyValue(NameOf(OdoslatVydajPoVygenerovaniZWebu), _odoslatVydajPoVygenerovaniZWebu, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalUpozornitNaZmenuOrganizacieNaDokladoch", "EcoSunDataRes", "Upozorniť pri zmene organizácie na zberných dokladoch")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "UpozornitNaZmenuOrganizacieNaDokladoch", "Upozorniť pri zmene organizácie na zberných dokladoch")>
  Public Property UpozornitNaZmenuOrganizacieNaDokladoch As Boolean
    Get
      Return _upozornitNaZmenuOrganizacieNaDokladoch
    End Get
    Set(value As Boolean)
      ' This only enables a warning; the organization change on the document still proceeds or not
      ' according to the code that reads the flag.
      SetPropertyValue(NameOf(UpozornitNaZmenuOrganizacieNaDokladoch), _upozornitNaZmenuOrganizacieNaDokladoch, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPonuknutPreddavkovuFakturu", "EcoSunDataRes", "Pri zápise úhrady na zálohe ponúknuť vytvorenie preddavkových faktúr")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PonuknutPreddavkovuFakturu", "Pri zápise úhrady na zálohe ponúknuť vytvorenie preddavkových faktúr")>
  Public Property PonuknutPreddavkovuFakturu As Boolean
    Get
      Return _ponuknutPreddavkovuFakturu
    End Get
    Set(value As Boolean)
      ' This flag controls only whether an offer to create advance invoices is shown; no invoices
      ' are created by this setter.
      SetPropertyValue(NameOf(PonuknutPreddavkovuFakturu), _ponuknutPreddavkovuFakturu, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGenerovatFVObjVybavena", "EcoSunDataRes", "Automatické generovanie FV pri zmene stavu objednávky na vybavená")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "GenerovatFVObjVybavena", "Automatické generovanie FV pri zmene stavu objednávky na vybavená")>
  Public Property GenerovatFVObjVybavena As Boolean
    Get
      Return _generovatFVObjVybavena
    End Get
    Set(value As Boolean)
      ' The setter records the choice only. Automatic invoice generation happens in the code that
      ' reacts to an order changing state and reads this flag at that moment.
      SetPropertyValue(NameOf(GenerovatFVObjVybavena), _generovatFVObjVybavena, value)
    End Set
  End Property

  ''' <summary>
  ''' The description text states that the option currently covers only one document type. Code that
  ''' reads the flag for other document types is not limited by anything in this property.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy", "EcoSunDataRes", "Zatiaľ len výdaj externý")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy", "Pri odoslaní dokladu funkciou cez šablónu mailu, pridať PDF dokladu do prílohy*")>
  Public Property PriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy As Boolean
    Get
      Return _priOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy
    End Get
    Set(value As Boolean)
      ' This stores the flag used when a document is sent through a mail template; attaching the
      ' PDF is done by the sending code.
      SetPropertyValue(NameOf(PriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy), _priOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNastavenieKurzoruNaCena", "EcoSunDataRes", "Ak je parameter zapnutý, po zadaní množstva sa kurzor presunie do kolónky Cena, nie na nový záznam. Platí len pre vystavené faktúry.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastavenieKurzoruNaCena", "Nastavenie kurzora na cena pri novej položke faktúry vystavenej")>
  Public Property NastavenieKurzoruNaCena As Boolean
    Get
      ' The description limits this to issued invoices, but the property itself is a single global
      ' Boolean with no per-document-type value.
      Return _nastavenieKurzoruNaCena
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(NastavenieKurzoruNaCena), _nastavenieKurzoruNaCena, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazkyBilanciaNakladyZNakupu", "EcoSunDataRes", "Pri zapnutom parametri sa náklady v bilancií zákazky počítajú z hodnoty nákupu na zákazku. Pri vypnutom parametri sa náklady na zákazku počítajú klasickým spôsobom z priemernej ceny výdajov.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazkyBilanciaNakladyZNakupu", "Náklady v bilancií zákaziek počítať z nákupu")>
  Public Property ZakazkyBilanciaNakladyZNakupu As Boolean
    Get
      ' This switches which cost source the order balance uses: purchase value on the order when
      ' True, or average issue price when False. Both calculations live in the code that reads
      ' this flag.
      Return _zakazkyBilanciaNakladyZNakupu
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(ZakazkyBilanciaNakladyZNakupu), _zakazkyBilanciaNakladyZNakupu, value)
    End Set
  End Property

  ''' <summary>
  ''' The display name resource key here is "HsNaPolozkach", while the property and the NameOf in
  ''' the setter use HsNaPolozkachPE. The resource lookup and the change notification therefore use
  ''' different names.
  ''' </summary>
  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHsNaPolozkachPE", "EcoSunDataRes", "Umožniť pri faktúrach došlých zadávanie HS priamo na položkách dokladov (nie až pri účtovnej predkontácii)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HsNaPolozkach", "Pri FD zadávať HS priamo na položkách dokladov")>
  Public Property HsNaPolozkachPE As Boolean
    Get
      Return _hsNaPolozkachPE
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(HsNaPolozkachPE), _hsNaPolozkachPE, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolDispStavDLD", "EcoSunDataRes", "Umožniť pri DL došlých vydať viac ako je disponibilný stav (Stav karty môže ísť do mínusu)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolDispStavDLD", "Povoliť vydať viac ako je disponibilný stav pri DL došlých")>
  Public Property PovolDispStavDLD As Boolean
    Get
      ' PovolDispStavDLD and PovolOkamzityStavDLD below are separate flags, one about available
      ' stock and one about immediate stock. Both can be on, and each must be checked on its own.
      Return _povolDispStavDLD
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(PovolDispStavDLD), _povolDispStavDLD, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolOkamzityStavDLD", "EcoSunDataRes", "Umožniť pri DL došlých vydať viac ako je okamžitý stav (Stav karty môže ísť do mínusu)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolOkamzityStavDLD", "Povoliť vydať viac ako je okamžitý stav pri DL došlých")>
  Public Property PovolOkamzityStavDLD As Boolean
    Get
      Return _povolOkamzityStavDLD
    End Get
    Set(value As Boolean)
      ' Enabling this allows a card's stock to go negative, according to its description. The
      ' setter itself performs no stock check.
      SetPropertyValue(NameOf(PovolOkamzityStavDLD), _povolOkamzityStavDLD, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalExpediciaNaPolozkachOBJD", "EcoSunDataRes", "Dátum expedície sa zadáva len na položkách (objednávky došlé)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ExpediciaNaPolozkachOBJD", "Dátum expedície len na položkách (OBJD)")>
  Public Property ExpediciaNaPolozkachOBJD As Boolean
    Get
      Return _expediciaNaPolozkachOBJD
    End Get
    Set(value As Boolean)
      ' This flag applies to received orders; ExpediciaNaPolozkachOBJV below is the separate
      ' switch for issued orders, and neither setter touches the other.
      SetPropertyValue(NameOf(ExpediciaNaPolozkachOBJD), _expediciaNaPolozkachOBJD, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalExpediciaNaPolozkachOBJV", "EcoSunDataRes", "Dátum dodania sa zadáva len na položkách (objednávky vystavené)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ExpediciaNaPolozkachOBJV", "Dátum dodania len na položkách (OBJV)")>
  Public Property ExpediciaNaPolozkachOBJV As Boolean
    Get
      Return _expediciaNaPolozkachOBJV
    End Get
    Set(value As Boolean)
      ' This only records whether the delivery date is entered on items; it does not clear or move
      ' any header date already stored on documents.
      SetPropertyValue(NameOf(ExpediciaNaPolozkachOBJV), _expediciaNaPolozkachOBJV, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeotvaratKartyPriZmeneCeny", "EcoSunDataRes", "Na doklade PE neotvárať karty pri zmene nákupnej ceny z OBJV – položky, ktoré potrebujú zmenu predajnej ceny sa označia X")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeotvaratKartyPriZmeneCeny", "Na doklade PE neotvárať karty pri zmene nákupnej ceny z OBJV")>
  Public Property NeotvaratKartyPriZmeneCeny As Boolean
    Get
      Return _neotvaratKartyPriZmeneCeny
    End Get
    Set(value As Boolean)
      ' The setter stores the choice only; the marking of items with X that the description
      ' mentions is done by the code handling price changes from received documents.
      SetPropertyValue(NameOf(NeotvaratKartyPriZmeneCeny), _neotvaratKartyPriZmeneCeny, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZrychleneNahravaniePoloziek", "EcoSunDataRes", "Zrýchlené nahrávanie položiek na dokladoch (klávesa Enter)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZrychleneNahravaniePoloziek", "Zrýchlené nahrávanie položiek")>
  Public Property ZrychleneNahravaniePoloziek As Boolean
    Get
      Return _zrychleneNahravaniePoloziek
    End Get
    Set(value As Boolean)
      ' This flag is read by the item-entry code; storing it here has no effect on documents
      ' already open.
      SetPropertyValue(NameOf(ZrychleneNahravaniePoloziek), _zrychleneNahravaniePoloziek, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalViacslovneVyhladavanieKariet", "EcoSunDataRes", "Povoliť viacslovné vyhľadávanie v skladových kartách na položkách dokladov. Uplatňuje sa aj pri predaji v module SHOP.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ViacslovneVyhladavanieKariet", "Viacslovné vyhľadávanie kariet")>
  Public Property ViacslovneVyhladavanieKariet As Boolean
    Get
      Return _viacslovneVyhladavanieKariet
    End Get
    Set(value As Boolean)
      ' The description says this applies to card search on document items and to sales in the
      ' SHOP module. Both places read this same single field.
      SetPropertyValue(NameOf(ViacslovneVyhladavanieKariet), _viacslovneVyhladavanieKariet, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVyhladavanieEANKatCislo", "EcoSunDataRes", "FD, DL došlé: pri vyhľadávaní kariet zobrazovať všetky EAN-y a katalógové čísla.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyhladavanieEANKatCislo", "Rozšírené vyhľadávanie kariet z EANov a katalógových čísel")>
  Public Property VyhladavanieEANKatCislo As Boolean
    Get
      ' The backing field name starts with a capital letter, unlike its neighbours. Because VB
      ' identifiers are not case-sensitive, no other member spelled _vyhladavanieEANKatCislo can
      ' be declared alongside it.
      Return _VyhladavanieEANKatCislo
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(VyhladavanieEANKatCislo), _VyhladavanieEANKatCislo, value)
    End Set
  End Property

  ''' <summary>
  ''' NonPersistent keeps XPO from mapping this property to a column, so its value is never saved
  ''' with this settings record. The value lives only in the per-user settings object the accessors
  ''' forward to.
  ''' </summary>
  <NonPersistent>
  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVyberKarietVlastneStlpce", "EcoSunDataRes", "Vo výbere kariet používať zrýchlené vyhľadávanie podľa vlastných stĺpcov Číslo, Názov, EAN a Katalógové číslo. Pri vypnutom parametri (štandardný spôsob) sa zobrazujú a používajú na vyhľadávanie stĺpce z katalógu. POZOR: Po zmene parametra je potrebný reštart aplikácie a následne je NUTNÉ V OKNE VÝBERU KARIET OBNOVIŤ ROZLOŽENIE. * Parameter sa nastavuje zvlášť pre každého používateľa.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyberKarietVlastneStlpce", "Vo výbere kariet používať zrýchlené vyhľadávanie podľa vlastných stĺpcov *")>
  Public Property VyberKarietVlastneStlpce As Boolean
    Get
      ' The value is read through AplikaciaDataEcoSun.Nastavenia.UzivatelOasis on every access.
      ' Both Nastavenia and UzivatelOasis must already be set when anything, such as a bound
      ' editor, reads the property, or the call fails with a NullReferenceException.
      Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce
    End Get
    Set(value As Boolean)
      ' The value is written straight into the user settings without SetPropertyValue, so this
      ' object raises no change notification for it. Saving the value depends on how the user
      ' settings object is stored. The description also requires a restart and a layout reset in
      ' the card selection window.
      AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce = value
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVyhladavanieVsetkyKatCisla", "EcoSunDataRes", "Pri vyhľadávaní kariet podľa katalógového čísla sa hľadá vo všetkých katalógových číslach bez ohľadu na organizáciu. Pri štandardnom nastavení (vypnutý parameter) sa hľadajú katalógové čísla priradené danej organizácii.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyhladavanieVsetkyKatCisla", "Vyhľadávanie kariet vo všetkých katalógových číslach")>
  Public Property VyhladavanieVsetkyKatCisla As Boolean
    Get
      ' When True, catalogue-number search covers all catalogue numbers regardless of
      ' organization; when False, only numbers assigned to the given organization are searched.
      ' The filtering itself is done by the code that reads this flag.
      Return _vyhladavanieVsetkyKatCisla
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(VyhladavanieVsetkyKatCisla), _vyhladavanieVsetkyKatCisla, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPridatPolozkuEanSkladVydaj", "EcoSunDataRes", "Po zosnímaní EAN sa nájdená položka automaticky pridá do dokladu (platí len pre výdajové doklady)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PridatPolozkuEanSkladVydaj", "Snímač EAN pridá položku (výdaj zo skladu)")>
  Public Property PridatPolozkuEanSkladVydaj As Boolean
    Get
      ' This flag only enables automatic insertion after an EAN scan. The description restricts it
      ' to issue documents, so receipt documents are expected to ignore it.
      Return _pridatPolozkuEanSkladVydaj
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(PridatPolozkuEanSkladVydaj), _pridatPolozkuEanSkladVydaj, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeotacatAdresy", "EcoSunDataRes", "Neotáčať adresy Fakturačná/Príjemca (tlač dokladu)")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeotacatAdresy", "Neotáčať adresy pri tlači dokladu")>
  Public Property NeotacatAdresy As Boolean
    Get
      ' This is read at print time; changing it affects later prints and does not alter addresses
      ' stored on any document.
      Return _neotacatAdresy
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(NeotacatAdresy), _neotacatAdresy, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPanelOsobyNaDokladoch", "EcoSunDataRes", "Na editačných formulároch dokladov CP, OBJD a VE sa pre výber kontaktnej osoby odberateľa namiesto výberového zoznamu zobrazí panel osoby, rovnaký ako v organizáciách a prevádzkach.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PanelOsobyNaDokladoch", "Použiť na dokladoch CP OBJD a VE panel kontaktnej osoby odberateľa")>
  Public Property PanelOsobyNaDokladoch As Boolean
    Get
      ' This flag swaps only the person picker shown on edit forms for three document kinds; the
      ' contact person data itself is unaffected by it.
      Return _panelOsobyNaDokladoch
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(PanelOsobyNaDokladoch), _panelOsobyNaDokladoch, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeoznamujUplatnenieIndividZlavy", "EcoSunDataRes", "Neoznamovať uplatnenie individuálnej položkovej zľavy")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeoznamujUplatnenieIndividZlavy", "Neoznamovať uplatnenie individuálnej položkovej zľavy")>
  Public Property NeoznamujUplatnenieIndividZlavy As Boolean
    Get
      ' When True, the notice about an individual item discount is suppressed, but the discount is
      ' still applied; only the message depends on this flag.
      Return _neoznamujUplatnenieIndividZlavy
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(NeoznamujUplatnenieIndividZlavy), _neoznamujUplatnenieIndividZlavy, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrenesPriradenyDoZodpovedny", "EcoSunDataRes", "Na hlavičku FV do poľa Zodpovedný prenášať z organizácie priradeného používateľa")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrenesPriradenyDoZodpovedny", "Na hlavičku FV do Zodpovedný prenášať z organizácie Priradený")>
  Public Property PrenesPriradenyDoZodpovedny As Boolean
    Get
      ' This governs only which user is copied into the Responsible field on the invoice header.
      ' Headers already filled in are not rewritten by this setter.
      Return _prenesPriradenyDoZodpovedny
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(PrenesPriradenyDoZodpovedny), _prenesPriradenyDoZodpovedny, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOddeleneTextyPreDL", "EcoSunDataRes", "Umožniť zadať vrchné a spodné texty pre DL oddelené od textov faktúry")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OddeleneTextyPreDL", "Umožniť zadať vrchné a spodné texty pre DL")>
  Public Property OddeleneTextyPreDL As Boolean
    Get
      ' With this flag off, delivery notes share the invoice texts; turning it on only allows
      ' separate texts to be entered and does not copy existing ones.
      Return _oddeleneTextyPreDL
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(OddeleneTextyPreDL), _oddeleneTextyPreDL, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVypnutaTlacDoPdfNaPozadi", "EcoSunDataRes", "Uloženie faktúr do PDF sa nebude vykonávať na pozadí, ale program počká na dokončenie tlače.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalVypnutaTlacDoPdfNaPozadi", "Nevykonávať uloženie faktúr do PDF na pozadí")>
  Public Property VypnutaTlacDoPdfNaPozadi As Boolean
    Get
      ' When True, saving invoices to PDF waits for printing to finish instead of running in the
      ' background. The waiting is done by the printing code that checks this flag.
      Return _vypnutaTlacDoPdfNaPozadi
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(VypnutaTlacDoPdfNaPozadi), _vypnutaTlacDoPdfNaPozadi, value)
    End Set
  End Property

  <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVytvorenePdfPridatDoPrilohDokladu", "EcoSunDataRes", "Momentálne platí pre FA a DL vystavené.")>
  <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VytvorenePdfPridatDoPrilohDokladu", "Vytvorené PDF pridať do príloh dokladu*")>
  Public Property VytvorenePdfPridatDoPrilohDokladu As Boolean
    Get
      ' The description limits this to issued invoices and delivery notes. The flag is one global
      ' Boolean, so extending it to other documents means changing the code that reads it, not
      ' this property.
      Return _vytvorenePdfPridatDoPrilohDokladu
    End Get
    Set(value As Boolean)
      ' As with the other persisted settings, the value reaches the database only when this object
      ' is saved after SetPropertyValue has recorded the change.
      SetPropertyValue(NameOf(VytvorenePdfPridatDoPrilohDokladu), _vytvorenePdfPridatDoPrilohDokladu, value)
    End Set
  End Property

End Class
