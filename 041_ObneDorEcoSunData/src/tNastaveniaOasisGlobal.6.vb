' Holds one group of application settings on the XPO object tNastaveniaOasisGlobal. Each setting
' is a property whose display name and description come from the EcoSunDataRes resource by key,
' with the last attribute argument as the default text. Stored properties read a backing field and
' write through XPO's SetPropertyValue, so their values are saved with this object. Properties
' marked NonPersistent keep nothing here: both accessors forward to
' AplikaciaDataEcoSun.Nastavenia.UzivatelOasis, so they depend on that shared settings object
' existing whenever they are read or written.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Extensions
Imports DevExpress.Data.Filtering.Helpers
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' Stored Boolean setting. The getter returns the backing field unchanged. The setter hands XPO
    ''' the property name as a string, and that string must match the property name exactly. XPO
    ''' uses it for the change notification and to mark the member as modified for the next save. A
    ''' mismatch would leave bound editors and change tracking pointing at the wrong member.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriVytvaraniOBJVzOBJDPridatAjVybavenePolozky", "EcoSunDataRes", "Pri vytváraní/dopĺňaní objednávky vystavenej z položiek objednávok uvažovať aj vybavené položky."),
        System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriVytvaraniOBJVzOBJDPridatAjVybavenePolozky", "Pri vytváraní OBJV z položiek objednávok uvažovať aj vybavené položky")>
    Public Property PriVytvaraniOBJVzOBJDPridatAjVybavenePolozky As Boolean
        Get
            Return _priVytvaraniOBJVzOBJDPridatAjVybavenePolozky
        End Get
        Set(value As Boolean)
            ' The backing field is passed by reference, so SetPropertyValue writes the new value
            ' into it. The getter above sees the change right away, before any save.
            SetPropertyValue("PriVytvaraniOBJVzOBJDPridatAjVybavenePolozky", _priVytvaraniOBJVzOBJDPridatAjVybavenePolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag with the same field-plus-SetPropertyValue pattern. The description key and the
    ''' display-name key are separate resource entries. Renaming one does not rename the other.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalIgnorovatFormuUhradyZOBJ", "EcoSunDataRes", "Pri vytváraní faktúr a DL z objednávok došlých ignorovať formu úhrady nastavenú na dokladoch objednávok. Použije sa forma úhrady z obchodného partnera, alebo typu dokladu FA/DL."),
        System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IgnorovatFormuUhradyZOBJ", "Ignorovať formu úhrady z OBJD pri tvorbe FA/DL")>
    Public Property IgnorovatFormuUhradyZOBJ As Boolean
        Get
            Return _ignorovatFormuUhradyZOBJ
        End Get
        Set(value As Boolean)
            SetPropertyValue("IgnorovatFormuUhradyZOBJ", _ignorovatFormuUhradyZOBJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag, persisted with this settings object rather than per user. Its fallback display
    ''' text has no trailing asterisk, unlike the NonPersistent per-user properties in this class.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalImportovatZExceluVMJPV", "EcoSunDataRes", "Ak nie je v excelovom zošite zadaná merná jednotka, položky budú importované v príjmovej/výdajovej MJ (pohyb v hlavnej MJ bude prepočítaný). V opačnom prípade budú položky importované v hlavnej MJ."),
         System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ImportovatZExceluVMJPV", "Importovať položky z Excelu v príjmovej/výdajovej MJ")>
    Public Property ImportovatZExceluVMJPV As Boolean
        Get
            Return _importovatZExceluVMJPV
        End Get
        Set(value As Boolean)
            SetPropertyValue("ImportovatZExceluVMJPV", _importovatZExceluVMJPV, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent tells XPO to map no column for this member, so saving this object writes
    ''' nothing for it. The value lives only on the per-user settings object reached through
    ''' AplikaciaDataEcoSun. The trailing asterisk in the display text marks these per-user
    ''' properties in the UI, and the description text explains that marker.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHromadnePridavaniePoloziek", "EcoSunDataRes", "V okne výberu skladovej karty na editačný formulár položky sa povolí hromadné pridanie položiek do dokladu. * Parameter sa nastavuje zvlášť pre každého používateľa. Po zmene je potrebný reštart aplikácie."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HromadnePridavaniePoloziek", "Povoliť hromadné pridávanie položiek *")>
    Public Property HromadnePridavaniePoloziek As Boolean
        Get
            ' Read on every access from the shared settings object, so the result reflects that
            ' object's current state rather than a copy held by this instance.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HromadnePridavaniePoloziek
        End Get
        Set(value As Boolean)
            ' Assigned straight through without SetPropertyValue, so this object raises no change
            ' notification and records no modification. Editors bound here will not see the change
            ' through this object's change events.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HromadnePridavaniePoloziek = value
        End Set
    End Property

    ''' <summary>
    ''' Another per-user pass-through with the same shape as HromadnePridavaniePoloziek. The getter
    ''' and setter must name the same member on UzivatelOasis, or reads and writes would go to
    ''' different settings.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalInventuraHromadneStav", "EcoSunDataRes", "Editačný formulár položky inventúry povolí hromadné pridanie položiek s predvyplnenými okamžitými stavmi. * Parameter sa nastavuje zvlášť pre každého používateľa. Po zmene je potrebný reštart aplikácie."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "InventuraHromadneStav", "Na doklade inventúry povoliť hromadné pridávanie kariet s okamžitými stavmi *")>
    Public Property InventuraHromadneStav As Boolean
        Get
            ' No caching or default here; whatever UzivatelOasis currently holds is returned.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.InventuraHromadneStav
        End Get
        Set(value As Boolean)
            ' The write lands on the shared user settings, so it is visible to every other reader
            ' of AplikaciaDataEcoSun.Nastavenia.UzivatelOasis, not just to this instance.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.InventuraHromadneStav = value
        End Set
    End Property

    ''' <summary>
    ''' Per-user pass-through. Its fallback description, unlike the two above, says nothing about a
    ''' restart after a change.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalIgnorovatZamknuteObdNaOBJ", "EcoSunDataRes", "Povoliť tvorbu a úpravu objednávok a predfaktúr v zamknutých obdobiach. * Parameter sa nastavuje zvlášť pre každého používateľa."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IgnorovatZamknuteObdNaOBJ", "Povoliť tvorbu a úpravu OBJ/PF v zamknutých obdobiach *")>
    Public Property IgnorovatZamknuteObdNaOBJ As Boolean
        Get
            ' The value comes from the user settings object, not from this object's persisted
            ' data.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ
        End Get
        Set(value As Boolean)
            ' Plain assignment; no validation or notification happens on this path.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ = value
        End Set
    End Property

    ''' <summary>
    ''' Per-user pass-through. Like every NonPersistent member here, it contributes no column to
    ''' this object's storage.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitZmenuZauctDphDokladov", "EcoSunDataRes", "Povoliť zmenu nevýznamných údajov na zaúčtovaných dokladoch a dokladoch zaradených do DPH. * Parameter sa nastavuje zvlášť pre každého používateľa."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitZmenuZauctDphDokladov", "Povoliť zmenu dokladov zaúčtovaných a zaradených do DPH *")>
    Public Property PovolitZmenuZauctDphDokladov As Boolean
        Get
            ' Each read goes through the AplikaciaDataEcoSun.Nastavenia chain, so that chain must
            ' be initialised before any binding reads this property.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuZauctDphDokladov
        End Get
        Set(value As Boolean)
            ' Forwarded write; this class adds no rule or side effect of its own.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuZauctDphDokladov = value
        End Set
    End Property

    ''' <summary>
    ''' Per-user pass-through with the same forwarding pattern as the members above.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitZmenuPolozkySoZlavou", "EcoSunDataRes", "Povoliť zmenu položiek na ktorých bola uplatnená zľava. * Parameter sa nastavuje zvlášť pre každého používateľa."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitZmenuPolozkySoZlavou", "Povoliť zmenu položiek na ktorých bola uplatnená zľava *")>
    Public Property PovolitZmenuPolozkySoZlavou As Boolean
        Get
            ' The result mirrors UzivatelOasis; this class keeps no copy.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuPolozkySoZlavou
        End Get
        Set(value As Boolean)
            ' Written directly to the shared user settings, with no change event from this object.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuPolozkySoZlavou = value
        End Set
    End Property

    ''' <summary>
    ''' Per-user pass-through. Its display-name resource key is PovolitOpravuZbernehoDL, which
    ''' differs from the property name and from the UzivatelOasis member. Renaming the property must
    ''' keep that key if the existing resource entry is to stay in use.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitOpravuZbernychDL", "EcoSunDataRes", "Povoliť opravu zberných DL, ku ktorým už bola vygenerovaná zberná FA. Opravou sa môže spôsobiť nesúlad medzi zbernými DL a FA. * Parameter sa nastavuje zvlášť pre každého používateľa."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitOpravuZbernehoDL", "Povoliť opravu zberných DL s vygenerovanou FA *")>
    Public Property PovolitOpravuZbernychDL As Boolean
        Get
            ' Reads the user-level value each time it is accessed.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitOpravuZbernychDL
        End Get
        Set(value As Boolean)
            ' Forwarded write; nothing in this object is marked modified.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitOpravuZbernychDL = value
        End Set
    End Property

    ''' <summary>
    ''' Stored flag, saved with this settings object like the other SetPropertyValue-backed members.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAktualizovatCenyZFAnaZDL", "EcoSunDataRes", "Pri zmene predajnej ceny na zbernej FA sa zaktualizuje predajná cena na zdrojovom DL, v prípade sumárnej ZFA na všetkých zdrojových DL."),
         System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AktualizovatCenyZFAnaZDL", "Pri zmene predajných cien na zbernej FA aktualizovať predajné ceny na zdrojovom DL")>
    Public Property AktualizovatCenyZFAnaZDL As Boolean
        Get
            ' Returns the backing field; until it is set or loaded, it holds the Boolean default
            ' of False.
            Return _aktualizovatCenyZFAnaZDL
        End Get
        Set(value As Boolean)
            SetPropertyValue("AktualizovatCenyZFAnaZDL", _aktualizovatCenyZFAnaZDL, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag with the same pattern. The string passed to SetPropertyValue is the only link
    ''' between the setter and the property name, so it must be updated on any rename.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAktualizovatOrgZFAnaZDL", "EcoSunDataRes", "Pri zmene organizácie na zbernej FA sa zaktualizuje organizácia na zdrojovom DL, v prípade sumárnej ZFA na všetkých zdrojových DL."),
         System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AktualizovatOrgZFAnaZDL", "Pri zmene organizácie na zbernej FA aktualizovať organizáciu na zdrojovom DL")>
    Public Property AktualizovatOrgZFAnaZDL As Boolean
        Get
            Return _aktualizovatOrgZFAnaZDL
        End Get
        Set(value As Boolean)
            SetPropertyValue("AktualizovatOrgZFAnaZDL", _aktualizovatOrgZFAnaZDL, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag. The fallback description covers two numbered behaviours under this one switch,
    ''' so both are turned on or off together.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVOkneGenerovaniaUpravovatTypZbernejFa", "EcoSunDataRes", "1) Automaticky nastaviť pole typ zbernej FA na základe zvolených DL, 2) Filtrovať dostupné typy zbernej FA na zberné typy."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VOkneGenerovaniaUpravovatTypZbernejFa", "V okne generovania zbernej FA upravovať typ dokladu zbernej FA")>
    Public Property VOkneGenerovaniaUpravovatTypZbernejFa As Boolean
        Get
            ' Plain field read, with no derivation.
            Return _vOkneGenerovaniaUpravovatTypZbernejFa
        End Get
        Set(value As Boolean)
            SetPropertyValue("VOkneGenerovaniaUpravovatTypZbernejFa", _vOkneGenerovaniaUpravovatTypZbernejFa, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag that carries only a DXDisplayName attribute and no DXLocalizedDescription, so no
    ''' description text is attached to it in property editors.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov", "Pri generovaní zbernej FA vytvoriť väzbu medzi zbernou FA a objednávkami na zdrojových DL")>
    Public Property PriGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov As Boolean
        Get
            Return _priGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov
        End Get
        Set(value As Boolean)
            ' Same SetPropertyValue pattern; the name string matches the property exactly.
            SetPropertyValue("PriGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov", _priGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov, value)
        End Set
    End Property

    ''' <summary>
    ''' Per-user pass-through. Its fallback description asks for a restart after a change, which
    ''' matches the other per-user members that carry the same note.
    ''' </summary>
    <DevExpress.Xpo.NonPersistentAttribute(),
     System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNepouzivatSuvisiaceKarty", "EcoSunDataRes", "V okne výberu skladovej karty na editačný formulár položky sa sa neuplatní súčasný výber súvisiacich kariet. * Parameter sa nastavuje zvlášť pre každého používateľa. Po zmene je potrebný reštart aplikácie."),
     System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NepouzivatSuvisiaceKarty", "Nepoužívať súvisiace karty *")>
    Public Property NepouzivatSuvisiaceKarty As Boolean
        Get
            ' Read from UzivatelOasis on each access.
            Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NepouzivatSuvisiaceKarty
        End Get
        Set(value As Boolean)
            ' Written through to the shared user settings, with no notification from this object.
            AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NepouzivatSuvisiaceKarty = value
        End Set
    End Property

    ''' <summary>
    ''' Marked Obsolete, so any reference to this property is flagged when building. It is still a
    ''' normal stored member: the setter still goes through SetPropertyValue and the value is still
    ''' saved, so removing it changes what this object persists.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPoUlozeniObjPrepocitatKarty", "EcoSunDataRes", "Po uložení objednávky prepočítať stavy rezervovaného a kontrahovaného množstva na kartách dokladu."),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PoUlozeniObjPrepocitatKarty", "Po uložení objednávky prepočítať karty"), Obsolete("netreba, pozostatok z čias, keď nám nerátalo dobre stavy rezervácií.")>
    Public Property PoUlozeniObjPrepocitatKarty As Boolean
        Get
            ' Returns the stored field; the Obsolete attribute does not change runtime behaviour.
            Return _poUlozeniObjPrepocitatKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue("PoUlozeniObjPrepocitatKarty", _poUlozeniObjPrepocitatKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag, separate from PoUlozeniObjPrepocitatKarty above. Each has its own field and
    ''' keys, so setting one does not affect the other.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPoUlozeniDokladuPrepocitatKarty", "EcoSunDataRes", "Po uložení dokladu prepočítať stavy a priemerné ceny na kartách dokladu."),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PoUlozeniDokladuPrepocitatKarty", "Po uložení dokladu prepočítať karty")>
    Public Property PoUlozeniDokladuPrepocitatKarty As Boolean
        Get
            Return _poUlozeniDokladuPrepocitatKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue("PoUlozeniDokladuPrepocitatKarty", _poUlozeniDokladuPrepocitatKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag. Its fallback description names conditions in other settings, but this property
    ''' itself only stores the value and checks nothing.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriVybaveniObjVyraditPolSNulovymMnozstvom", "EcoSunDataRes", "Pri vybavovaní objednávky sa vyradia položky, ktoré majú nulové množstvo. Toto nastavenie sa uplatní iba vtedy, ak máte nastavené Povoliť vydať viac ako okamžitý stav FALSE (alebo TRUE + Pri vybavovaní objednávky vydať len do okamžitého stavu = TRUE)."),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriVybaveniObjVyraditPolSNulovymMnozstvom", "Pri vybavení objednávky vyradiť položky s nulovým množstvom")>
    Public Property PriVybaveniObjVyraditPolSNulovymMnozstvom As Boolean
        Get
            ' Returns the stored field with no dependency on those other settings.
            Return _priVybaveniObjVyraditPolSNulovymMnozstvom
        End Get
        Set(value As Boolean)
            SetPropertyValue("PriVybaveniObjVyraditPolSNulovymMnozstvom", _priVybaveniObjVyraditPolSNulovymMnozstvom, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag with the same field-plus-SetPropertyValue pattern.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZapnutZvyrazneniePrijmuNaSklad", "EcoSunDataRes", "Zapne sa farebné zvýraznenie 'príjmu na sklad' a 'záporného stavu'"),
    System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZapnutZvyrazneniePrijmuNaSklad", "Zapnúť zvýraznenie príjmu na sklad")>
    Public Property ZapnutZvyrazneniePrijmuNaSklad As Boolean
        Get
            Return _zapnutZvyrazneniePrijmuNaSklad
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZapnutZvyrazneniePrijmuNaSklad", _zapnutZvyrazneniePrijmuNaSklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag. No format rule is enforced here; setting it only records the value.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalCislaKarietNumericke", "EcoSunDataRes", "Čísla kariet môžu byť len čísla. Pri vyhľadávaní kariet sa sa zobrazuje stĺpec čísla karty umožňujúci numerické triedenie."),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CislaKarietNumericke", "Čísla kariet môžu byť len čísla")>
    Public Property CislaKarietNumericke As Boolean
        Get
            ' Plain field read.
            Return _cislaKarietNumericke
        End Get
        Set(value As Boolean)
            SetPropertyValue("CislaKarietNumericke", _cislaKarietNumericke, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag; the property only holds the value and computes nothing.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKopiaKartyAutomatickeCislo", "EcoSunDataRes", "Pri kópii karty sa ponúkne číslo pôvodnej karty + 1"),
    System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KopiaKartyAutomatickeCislo", "Automatické číslovanie kariet pri kópii")>
    Public Property KopiaKartyAutomatickeCislo As Boolean
        Get
            Return _kopiaKartyAutomatickeCislo
        End Get
        Set(value As Boolean)
            SetPropertyValue("KopiaKartyAutomatickeCislo", _kopiaKartyAutomatickeCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag with the same persisted pattern.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalCislovanieNovychKarietPodlaSkladu", "EcoSunDataRes", "Pri novej karte sa automaticky ponúkne číslo v rámci aktuálneho skladu"),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CislovanieNovychKarietPodlaSkladu", "Číslovanie nových kariet podľa skladu")>
    Public Property CislovanieNovychKarietPodlaSkladu As Boolean
        Get
            Return _cislovanieNovychKarietPodlaSkladu
        End Get
        Set(value As Boolean)
            SetPropertyValue("CislovanieNovychKarietPodlaSkladu", _cislovanieNovychKarietPodlaSkladu, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag. Its display-name key carries the prefix NastaveniatNastaveniaOasisGlobal while
    ''' the description key uses NastaveniaOpistNastaveniaOasisGlobal. Both strings have to match
    ''' their resource entries as written.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalCislovanieNovychKarietNumericky", "EcoSunDataRes", "Pri novej karte sa automaticky ponúkne číslo zložené len z čísiel"),
System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalCislovanieNovychKarietNumericky", "Číslovanie nových kariet len číslami")>
    Public Property CislovanieNovychKarietNumericky As Boolean
        Get
            Return _cislovanieNovychKarietNumericky
        End Get
        Set(value As Boolean)
            ' The name passed here is the plain property name, independent of the prefixed
            ' resource key above.
            SetPropertyValue("CislovanieNovychKarietNumericky", _cislovanieNovychKarietNumericky, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag. Its backing field is written _NeviazaneMnozstevneZlavy with a capital N; Visual
    ''' Basic identifiers are case-insensitive, so any other field differing only in case would be
    ''' the same identifier.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeviazaneMnozstevneZlavy", "EcoSunDataRes", "Karty na neviazaných skladoch budú mať vlastné množstevné zľavy. Karty na viazaných skladoch budú používať množstevné zľavy z katalógu."),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeviazaneMnozstevneZlavy", "Používať neviazané množstevné zľavy")>
    Public Property NeviazaneMnozstevneZlavy As Boolean
        Get
            ' Field read; the casing of the field name has no effect at runtime.
            Return _NeviazaneMnozstevneZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue("NeviazaneMnozstevneZlavy", _NeviazaneMnozstevneZlavy, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag, independent of NeviazaneMnozstevneZlavy; each switch has its own field and
    ''' keys.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeviazaneTovaroveSkupiny", "EcoSunDataRes", "Karty na neviazaných skladoch budú mať okrem katalógového aj vlastné priradenie skupiny používané pre zľavy a účtovanie. Karty na viazaných skladoch budú používať len skupiny z katalógu."),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeviazaneTovaroveSkupiny", "Používať neviazané skupiny kariet")>
    Public Property NeviazaneTovaroveSkupiny As Boolean
        Get
            Return _neviazaneTovaroveSkupiny
        End Get
        Set(value As Boolean)
            SetPropertyValue("NeviazaneTovaroveSkupiny", _neviazaneTovaroveSkupiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag with the usual persisted pattern.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalMultiKategorieNaKartach", "EcoSunDataRes", "Multikategórie na katalógových a skladových kartách"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MultiKategorieNaKartach", "Multikategórie na kartách")>
    Public Property MultiKategorieNaKartach As Boolean
        Get
            Return _multiKategorieNaKartach
        End Get
        Set(value As Boolean)
            SetPropertyValue("MultiKategorieNaKartach", _multiKategorieNaKartach, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag. The related setting below is a separate flag, so either can be on without the
    ''' other.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOznacovatUzlyVMultikategoriach", "EcoSunDataRes", "Označením uzlu multikategórie sa označia všetky podkategórie"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OznacovatUzlyVMultikategoriach", "Označovať uzly v Multikategóriách")>
    Public Property OznacovatUzlyVMultikategoriach As Boolean
        Get
            Return _oznacovatUzlyVMultikategoriach
        End Get
        Set(value As Boolean)
            SetPropertyValue("OznacovatUzlyVMultikategoriach", _oznacovatUzlyVMultikategoriach, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag, set independently of OznacovatUzlyVMultikategoriach.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOznacovatVyssieUzlyVMultikategoriach", "EcoSunDataRes", "Označením uzlu multikategórie sa označia všetky vyššie uzly (uzly na vyššej úrovni danej vetvy v strome multikategorií)"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OznacovatVyssieUzlyVMultikategoriach", "Označovať vyššie uzly v Multikategóriách")>
    Public Property OznacovatVyssieUzlyVMultikategoriach As Boolean
        Get
            Return _oznacovatVyssieUzlyVMultikategoriach
        End Get
        Set(value As Boolean)
            SetPropertyValue("OznacovatVyssieUzlyVMultikategoriach", _oznacovatVyssieUzlyVMultikategoriach, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag with the usual persisted pattern.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZobrazovatVStromeMultikategorie", "EcoSunDataRes", "Zobrazovať v stromovom členení kariet multikategórie. Štandardné stromové členenie sa nebude zobrazovať"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZobrazovatVStromeMultikategorie", "Zobrazovať multikategórie v stromovom členení kariet")>
    Public Property ZobrazovatVStromeMultikategorie As Boolean
        Get
            Return _zobrazovatVStromeMultikategorie
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZobrazovatVStromeMultikategorie", _zobrazovatVStromeMultikategorie, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag with the usual persisted pattern.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGridKarietVsetkySklady", "EcoSunDataRes", "Pri výbere karty na položku OASIS dokladu zobraziť vždy všetky sklady"),
        System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "GridKarietVsetkySklady", "Pri výbere karty zobraziť všetky sklady")>
    Public Property GridKarietVsetkySklady As Boolean
        Get
            Return _gridKarietVsetkySklady
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridKarietVsetkySklady", _gridKarietVsetkySklady, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag whose backing field is written _GridKarietVyberVarianty with a capital G.
    ''' Because names are case-insensitive, this field is the same identifier as any lowercase
    ''' spelling. Its description asks for a restart after a change, even though the value is stored
    ''' here rather than per user.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGridKarietVyberVarianty", "EcoSunDataRes", "Pri výbere karty na položku OASIS dokladu zobraziť filter variantov. Po zmene je potrebný reštart aplikácie."),
        System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "GridKarietVyberVarianty", "Pri výbere karty zobraziť filter variantov")>
    Public Property GridKarietVyberVarianty As Boolean
        Get
            Return _GridKarietVyberVarianty
        End Get
        Set(value As Boolean)
            SetPropertyValue("GridKarietVyberVarianty", _GridKarietVyberVarianty, value)
        End Set
    End Property


    ''' <summary>
    ''' The only String setting in this part of the class. SizeAttribute(100) sets the XPO column
    ''' size to 100 characters, so the stored separator is limited by that column width.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(100),
        System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVariantyCisloOddelovac", "EcoSunDataRes", "Oddeľovač v čísle variantnej karty - znak/znaky ktoré sa vložia medzi číslo sumárnej karty a kód variantu. Ak nie je oddeľovač zadaný, použije sa pomlčka '-'"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VariantyCisloOddelovac", "Oddeľovač v čísle variantnej karty")>
    Public Property VariantyCisloOddelovac As String
        Get
            ' Returns the stored string as is, with no trimming or default applied here.
            Return _variantyCisloOddelovac
        End Get
        Set(value As String)
            ' Written through SetPropertyValue like the Boolean members; no length check happens
            ' in the setter itself.
            SetPropertyValue("VariantyCisloOddelovac", _variantyCisloOddelovac, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag. Its display-name key also uses the NastaveniatNastaveniaOasisGlobal prefix
    ''' rather than the property name alone.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNezobrazovatNeplatneKartyPriVybere", "EcoSunDataRes", "Pri výbere karty na položku OASIS dokladu nezobrazovať neplatné karty"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalNezobrazovatNeplatneKartyPriVybere", "Pri výbere nezobrazovať neplatné karty")>
    Public Property NezobrazovatNeplatneKartyPriVybere As Boolean
        Get
            Return _nezobrazovatNeplatneKartyPriVybere
        End Get
        Set(value As Boolean)
            SetPropertyValue("NezobrazovatNeplatneKartyPriVybere", _nezobrazovatNeplatneKartyPriVybere, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored flag. This property only records the choice; no duplicate check is done here.
    ''' </summary>
    <System.ComponentModel.DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitDuplicityEAN", "EcoSunDataRes", "V sklade povolí zadávanie duplicitných EAN kódov"),
             System.ComponentModel.DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitDuplicityEAN", "Povoliť duplicity EAN-ov")>
    Public Property PovolitDuplicityEAN As Boolean
        Get
            Return _povolitDuplicityEAN
        End Get
        Set(value As Boolean)
            ' Same persisted pattern as the other stored members, ending this group of settings.
            SetPropertyValue("PovolitDuplicityEAN", _povolitDuplicityEAN, value)
        End Set
    End Property

End Class
