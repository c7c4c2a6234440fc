' Holds part of the program's global settings as one XPO persistent object. Each property pairs a
' backing field with localized metadata for the settings editor. Every setter except one goes
' through SetPropertyValue, which writes the field and raises XPO's change notification, so the
' session marks the object as modified and stores the edit when it is saved. The display name and
' description are looked up in the EcoSunDataRes resources by key, and the last string is used as
' fallback text. PredajNaKartachDniDozadu alone is not stored here; it forwards reads and writes
' to the per-user settings object.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaOasisGlobal
	Inherits XpoEcoSun

	''' <summary>
	''' DXLocalizedDescription takes the type, then the resource key, then the resource name, then
	''' the fallback text. DXDisplayName takes the type, then the resource name, then the key, then
	''' the fallback, so key and resource name swap places between the two attributes. Keep that
	''' order when copying a pair for a new setting, otherwise the lookup uses the wrong strings.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOznacPreceneneKarty", "EcoSunDataRes", "Pri precenení bude karta označená príznakom ""X"" (vrátane viazaných kariet)")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OznacPreceneneKarty", "Označovať precenené karty")> _
	Public Property OznacPreceneneKarty() As Boolean
		Get
			Return _oznacPreceneneKarty
		End Get
		Set(value As Boolean)
			' The name passed to SetPropertyValue must equal the property name exactly, because
			' XPO raises the change notification under this string. A mismatch would point bound
			' editors and change tracking at another member.
			SetPropertyValue("OznacPreceneneKarty", _oznacPreceneneKarty, value)
		End Set
	End Property

	''' <summary>
	''' ZatazenkaMaloobchod through ZatazenkaDKP2 are free-text strings for the CSV zaťaženka
	''' import. None of their setters trims, validates or rejects an empty value, so whatever is
	''' typed is stored unchanged.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaMaloobchod", "EcoSunDataRes", "Import z CSV-zaťaženka: výdaj maloobchod")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaMaloobchod", "Organizácia na výdajku")> _
	Public Property ZatazenkaMaloobchod() As String
		Get
			Return _zatazenkaMaloobchod
		End Get
		Set(value As String)
			' Passing the field ByRef lets SetPropertyValue compare old and new values and write
			' the field itself. Assigning the field directly here would skip the notification that
			' marks the object as modified.
			SetPropertyValue("ZatazenkaMaloobchod", _zatazenkaMaloobchod, value)
		End Set
	End Property

	''' <summary>
	''' Uses the long ...Attribute spelling of the same attribute classes as above. VB treats the
	''' long and short forms as the same class, so mixing them across properties changes nothing.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaPrefix", "EcoSunDataRes", "Import z CSV-zaťaženka: výdaj zákuskov")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaPrefix", "Prefix pre výdajku")> _
	Public Property ZatazenkaPrefix() As String
		Get
			Return _zatazenkaPrefix
		End Get
		Set(value As String)
			SetPropertyValue("ZatazenkaPrefix", _zatazenkaPrefix, value)
		End Set
	End Property

	''' <summary>
	''' The account is held as plain text; no format or existence check is made here.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaHotovost", "EcoSunDataRes", "Import z CSV-zaťaženka: účet pre hotovosť")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaHotovost", "Účet pre hotovosť z ERP")> _
	Public Property ZatazenkaHotovost() As String
		Get
			Return _zatazenkaHotovost
		End Get
		Set(value As String)
			SetPropertyValue("ZatazenkaHotovost", _zatazenkaHotovost, value)
		End Set
	End Property

	''' <summary>
	''' One string per cash register: ZatazenkaDKP1 is the first register and ZatazenkaDKP2 the
	''' second. A third register would need its own property, field and resource entries.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaDKP1", "EcoSunDataRes", "Import z CSV-zaťaženka: DKP pre prvú pokladňu")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaDKP1", "DKP pre prvú pokladňu")> _
	Public Property ZatazenkaDKP1() As String
		Get
			Return _zatazenkaDKP1
		End Get
		Set(value As String)
			SetPropertyValue("ZatazenkaDKP1", _zatazenkaDKP1, value)
		End Set
	End Property

	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaDKP2", "EcoSunDataRes", "Import z CSV-zaťaženka: DKP pre druhú pokladňu")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaDKP2", "DKP pre druhú pokladňu")> _
	Public Property ZatazenkaDKP2() As String
		Get
			Return _zatazenkaDKP2
		End Get
		Set(value As String)
			SetPropertyValue("ZatazenkaDKP2", _zatazenkaDKP2, value)
		End Set
	End Property

	''' <summary>
	''' The Tallatra settings cover the receipt import from CSV: the document type, the target
	''' warehouses and the organization put on the receipt.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTallatraTypDokladu", "EcoSunDataRes", "Import z CSV-Tallatra: Typ dokladu pre príjem")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraTypDokladu", "Typ dokladu pre príjem")> _
	Public Property TallatraTypDokladu() As String
		Get
			Return _tallatraTypDokladu
		End Get
		Set(value As String)
			' The document type is a free string, not a reference, so the setter cannot reject a
			' type that does not exist.
			SetPropertyValue("TallatraTypDokladu", _tallatraTypDokladu, value)
		End Set
	End Property

	''' <summary>
	''' TallatraSklad is a single string holding several warehouses separated by semicolons, for
	''' example "1;3;5". Splitting and validating the list is left to the import.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTallatraSklad", "EcoSunDataRes", "Import z CSV-Tallatra: Sklady, do ktorých treba importovať")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraSklad", "Zoznam skladov oddelených bodkočiarkou")> _
	Public Property TallatraSklad() As String
		Get
			Return _tallatraSklad
		End Get
		Set(value As String)
			' The setter stores the text verbatim. For example, "1; 3" keeps the space after the
			' semicolon and a trailing ";" is kept too, so any tolerance for such input must come
			' from the code that splits it.
			SetPropertyValue("TallatraSklad", _tallatraSklad, value)
		End Set
	End Property

	''' <summary>
	''' The organization is identified by a string rather than an object reference, so renaming or
	''' deleting that organization leaves this value as it was.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTallatraIdOrganizacie", "EcoSunDataRes", "Import z CSV-Tallatra: ID organizácie")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraIdOrganizacie", "ID organizácie na príjemke")> _
	Public Property TallatraIdOrganizacie() As String
		Get
			Return _tallatraIdOrganizacie
		End Get
		Set(value As String)
			SetPropertyValue("TallatraIdOrganizacie", _tallatraIdOrganizacie, value)
		End Set
	End Property

	''' <summary>
	''' The Obsalia settings mirror the Tallatra ones for a second supplier file. Keep both
	''' groups in step when the import changes.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObsaliaTypDokladu", "EcoSunDataRes", "Import z CSV-Obsalia: Typ dokladu pre príjem ")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObsaliaTypDokladu", "Typ dokladu pre príjem ")> _
	Public Property ObsaliaTypDokladu() As String
		Get
			Return _obsaliaTypDokladu
		End Get
		Set(value As String)
			' Stored the same way as TallatraTypDokladu; the two settings are independent fields
			' and writing one never changes the other.
			SetPropertyValue("ObsaliaTypDokladu", _obsaliaTypDokladu, value)
		End Set
	End Property

	''' <summary>
	''' ObsaliaSklad uses the same semicolon-separated format as TallatraSklad. The display text
	''' carries trailing spaces, so it is not identical to the Tallatra one.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObsaliaSklad", "EcoSunDataRes", "Import z CSV-Obsalia: Sklady, do ktorých treba importovať")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObsaliaSklad", "Zoznam skladov oddelených bodkočiarkou  ")> _
	Public Property ObsaliaSklad() As String
		Get
			Return _obsaliaSklad
		End Get
		Set(value As String)
			' Same verbatim storage as TallatraSklad: an empty string or Nothing passes through
			' the setter unchanged.
			SetPropertyValue("ObsaliaSklad", _obsaliaSklad, value)
		End Set
	End Property

	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObsaliaIdOrganizacie", "EcoSunDataRes", "Import z CSV-Obsalia: ID organizácie")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObsaliaIdOrganizacie", "ID organizácie na príjemke")> _
	Public Property ObsaliaIdOrganizacie() As String
		Get
			Return _obsaliaIdOrganizacie
		End Get
		Set(value As String)
			' Like TallatraIdOrganizacie, a plain string with no link to an organization object.
			SetPropertyValue("ObsaliaIdOrganizacie", _obsaliaIdOrganizacie, value)
		End Set
	End Property

	''' <summary>
	''' Stored as a string code. Per its display text, "1" selects the catalog number, "2" selects
	''' JKPOV and any other value means EAN. The setter accepts any text, so values outside "1" and
	''' "2" are not rejected here.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalEdiObjKarta", "EcoSunDataRes", "Export objednávky vystavenej do EDI : karta posiela")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "EdiObjKarta", "1-Katalógové číslo, 2-JKPOV, inak-EAN")> _
	Public Property EdiObjKarta() As String
		Get
			Return _ediObjKarta
		End Get
		Set(value As String)
			SetPropertyValue("EdiObjKarta", _ediObjKarta, value)
		End Set
	End Property

	''' <summary>
	''' The VeldeTro group (Bj…) carries only a display name and no localized description attribute,
	''' so the editor shows just the caption for these settings.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BjKrabicovyRezim", "VeldeTro – skenovanie krabíc")> _
	Public Property BjKrabicovyRezim() As Boolean
		Get
			Return _BjKrabicovyRezim
		End Get
		Set(value As Boolean)
			' Stores only the switch; no related setting is changed along with it.
			SetPropertyValue("BjKrabicovyRezim", _BjKrabicovyRezim, value)
		End Set
	End Property

	''' <summary>
	''' Independent of BjKrabicovyRezim: nothing in either setter ties the two together, so this one
	''' can be on while box scanning is off.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BjNovaObrazovkaSkenovania", "VeldeTro – nová obrazovka skenovania krabíc")> _
	Public Property BjNovaObrazovkaSkenovania() As Boolean
		Get
			Return _BjNovaObrazovkaSkenovania
		End Get
		Set(value As Boolean)
			SetPropertyValue("BjNovaObrazovkaSkenovania", _BjNovaObrazovkaSkenovania, value)
		End Set
	End Property

	''' <summary>
	''' Kept as a string. Its caption says an empty value means warehouse 8, but this setter stores
	''' an empty value as empty and never writes 8, so the fallback belongs to whoever reads it.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BjResinSkladCislo", "VeldeTro – sklad resinu (prázdne = 8)")> _
	Public Property BjResinSkladCislo() As String
		Get
			Return _BjResinSkladCislo
		End Get
		Set(value As String)
			SetPropertyValue("BjResinSkladCislo", _BjResinSkladCislo, value)
		End Set
	End Property

	''' <summary>
	''' Unlike the other settings, this holds a reference to a tUzivatelSkupina object rather than a
	''' copied name or number, so the setting follows that object.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BjMajsterSkupina", "VeldeTro – skupina majstrov")> _
	Public Property BjMajsterSkupina() As tUzivatelSkupina
		Get
			Return _BjMajsterSkupina
		End Get
		Set(value As tUzivatelSkupina)
			SetPropertyValue("BjMajsterSkupina", _BjMajsterSkupina, value)
		End Set
	End Property

	''' <summary>
	''' A count of seconds. With 90, for example, downtime starts counting after a minute and a half
	''' of no scanning. The setter accepts zero and negative values without checks.
	''' </summary>
	<DXLocalizedDescriptionAttribute(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalBjScanPrestoj", "EcoSunDataRes", "Časový limit (v sekundách), od ktorého sa začína počítať prestoj pri skenovaní výroby")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BjScanPrestoj", "Čas prestoja pri skenovaní")> _
	Public Property BjScanPrestoj() As Integer
		Get
			Return _BjScanPrestoj
		End Get
		Set(value As Integer)
			SetPropertyValue("BjScanPrestoj", _BjScanPrestoj, value)
		End Set
	End Property


	''' <summary>
	''' A flag only. Per its description, it limits shifts during scanning to two, morning and
	''' night; no shift times are kept here.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDvojZmenka", "EcoSunDataRes", "Ak je pole zaškrtnuté, smeny pri skenovaní sú len dve (Ranná a nočná)")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DvojZmenka", "DvojZmenka")> _
	Public Property DvojZmenka() As Boolean
		Get
			Return _dvojzmenka
		End Get
		Set(value As Boolean)
			SetPropertyValue("DvojZmenka", _dvojzmenka, value)
		End Set
	End Property

	''' <summary>
	''' Text choosing which items go into the TXT export; no list of allowed values is checked in
	''' this setter.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVeluxKatalog", "EcoSunDataRes", "Export do TXT-Deicom: ktoré položky treba exportovať")> _
	<DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VeluxKatalog", "Vyber katalogu")> _
	Public Property VeluxKatalog() As String
		Get
			Return _veluxKatalog
		End Get
		Set(value As String)
			SetPropertyValue("VeluxKatalog", _veluxKatalog, value)
		End Set
	End Property

	''' <summary>
	''' The shop or branch ID is kept as text, so leading zeros such as "007" are preserved as
	''' typed.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVeluxIdPredajcu", "EcoSunDataRes", "Export do TXT-Deicom: ID predajne/filiálky")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VeluxIdPredajcu", "ID predajne/filiálky")> _
	Public Property VeluxIdPredajcu() As String
		Get
			Return _veluxIdPredajcu
		End Get
		Set(value As String)
			SetPropertyValue("VeluxIdPredajcu", _veluxIdPredajcu, value)
		End Set
	End Property

	''' <summary>
	''' SpecializedLocId, SpecializedUser and SpecializedKey together form the S_Connect connection
	''' settings. Each is persisted as an ordinary string with the other settings, and these setters
	''' apply no encoding.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpecializedLocId", "EcoSunDataRes", "Napojenie na S_Connect pre Specialized, Locator ID")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpecializedLocId", "Specialized - Locator ID")> _
	Public Property SpecializedLocId() As String
		Get
			Return _specializedLocId
		End Get
		Set(value As String)
			SetPropertyValue("SpecializedLocId", _specializedLocId, value)
		End Set
	End Property

	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpecializedUser", "EcoSunDataRes", "Napojenie na S_Connect pre Specialized, User")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpecializedUser", "Specialized - User")> _
	Public Property SpecializedUser() As String
		Get
			Return _specializedUser
		End Get
		Set(value As String)
			SetPropertyValue("SpecializedUser", _specializedUser, value)
		End Set
	End Property

	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpecializedKey", "EcoSunDataRes", "Napojenie na S_Connect pre Specialized, API key")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpecializedKey", "Specialized - API key")> _
	Public Property SpecializedKey() As String
		Get
			Return _specializedKey
		End Get
		Set(value As String)
			SetPropertyValue("SpecializedKey", _specializedKey, value)
		End Set
	End Property

	''' <summary>
	''' NonPersistent keeps XPO from mapping this property to storage. Its value lives only in the
	''' per-user settings object that the getter and setter forward to, so each user sees their own
	''' number while editing this shared object.
	''' </summary>
	<NonPersistent> _
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPredajNaKartachDniDozadu", "EcoSunDataRes", "Nastaviť počet dní pre zobrazenie predaja na kartách za posledných X dní. * Parameter sa nastavuje zvlášť pre každého používateľa.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PredajNaKartachDniDozadu", "Stĺpec: Predaj za X posledných dní *")> _
	Public Property PredajNaKartachDniDozadu() As Int32
		Get
			' Resolves AplikaciaDataEcoSun.Nastavenia.UzivatelOasis on every read, so the
			' displayed value follows whichever per-user object that chain returns at the time.
			Return AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajNaKartachDniDozadu
		End Get
		Set(value As Int32)
			' Writes straight to the per-user object without SetPropertyValue. No change
			' notification is raised on this object, and saving it does not store the number; that
			' depends on the per-user object being saved.
			AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajNaKartachDniDozadu = value
		End Set
	End Property

	''' <summary>
	''' Picks the older, slower bulk recalculation of card stock and average prices; leaving it off
	''' keeps the newer algorithm.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalStarySposobPrepoctuKariet", "EcoSunDataRes", "Starý spôsob hromadného prepočtu stavov a priemerných cien kariet. Tento algoritmus je výrazne pomalší ako nový.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "StarySposobPrepoctuKariet", "Starý spôsob hromadného prepočtu kariet")> _
	Public Property StarySposobPrepoctuKariet() As Boolean
		Get
			Return _starySposobPrepoctuKariet
		End Get
		Set(value As Boolean)
			SetPropertyValue("StarySposobPrepoctuKariet", _starySposobPrepoctuKariet, value)
		End Set
	End Property

	''' <summary>
	''' The flag only records the choice. Blocking an issue that would take a batch below zero is
	''' not done in this setter.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazatZaporNaSkladeSarze", "EcoSunDataRes", "Pri šaržiach bude zakázaný výdaj do mínusu.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazatZaporNaSkladeSarze", "Zakázať záporný stav na šaržiach")> _
	Public Property ZakazatZaporNaSkladeSarze() As Boolean
		Get
			Return _zakazatZaporNaSkladeSarze
		End Get
		Set(value As Boolean)
			SetPropertyValue("ZakazatZaporNaSkladeSarze", _zakazatZaporNaSkladeSarze, value)
		End Set
	End Property

	''' <summary>
	''' Per its description, this applies to newly issued invoices and delivery notes. Toggling it
	''' does not touch existing documents, because the setter only stores the flag.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDoplnatSarzeVE", "EcoSunDataRes", "Pri nových vystavených faktúrach a dodacích listoch sa budú automaticky dopĺňať šarže.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DoplnatSarzeVE", "Na nových FV/DL automaticky dopĺňať šarže")> _
	Public Property DoplnatSarzeVE() As Boolean
		Get
			Return _DoplnatSarzeVE
		End Get
		Set(value As Boolean)
			SetPropertyValue("DoplnatSarzeVE", _DoplnatSarzeVE, value)
		End Set
	End Property

	''' <summary>
	''' This filter and NeponukatSarzeSNulovymStavomPriVydaji are independent. One hides expired
	''' batches on receipt, the other hides zero-balance batches on issue, and either can be on
	''' without the other.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeponukatSarzePoDatumeExpiraciePriPrijme", "EcoSunDataRes", "Pri príjme neponúkať šarže, ktoré majú po dátume expirácie.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeponukatSarzePoDatumeExpiraciePriPrijme", "Pri príjme neponúkať šarže, ktoré majú po dátume expirácie.")> _
	Public Property NeponukatSarzePoDatumeExpiraciePriPrijme() As Boolean
		Get
			Return _NeponukatSarzePoDatumeExpiraciePriPrijme
		End Get
		Set(value As Boolean)
			SetPropertyValue("NeponukatSarzePoDatumeExpiraciePriPrijme", _NeponukatSarzePoDatumeExpiraciePriPrijme, value)
		End Set
	End Property

	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeponukatSarzeSNulovymStavomPriVydaji", "EcoSunDataRes", "Pri výdaji neponúkať šarže s nulovým stavom.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeponukatSarzeSNulovymStavomPriVydaji", "Pri výdaji neponúkať šarže s nulovým stavom.")> _
	Public Property NeponukatSarzeSNulovymStavomPriVydaji() As Boolean
		Get
			' Only the flag is returned; the zero-balance test itself is not made here.
			Return _NeponukatSarzeSNulovymStavomPriVydaji
		End Get
		Set(value As Boolean)
			SetPropertyValue("NeponukatSarzeSNulovymStavomPriVydaji", _NeponukatSarzeSNulovymStavomPriVydaji, value)
		End Set
	End Property


	''' <summary>
	''' Counterpart of ZakazatZaporNaSkladeSarze for storage positions. The two are stored
	''' separately, so negative stock can be blocked on batches and still allowed on positions.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazatZaporNaSkladovejPozicii", "EcoSunDataRes", "Na skladových pozíciách bude zakázaný výdaj do mínusu.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazatZaporNaSkladovejPozicii", "Zakázať záporný stav na skladových pozíciách")> _
	Public Property ZakazatZaporNaSkladovejPozicii() As Boolean
		Get
			Return _zakazatZaporNaSkladovejPozicii
		End Get
		Set(value As Boolean)
			SetPropertyValue("ZakazatZaporNaSkladovejPozicii", _zakazatZaporNaSkladovejPozicii, value)
		End Set
	End Property

	''' <summary>
	''' Has a display name but no localized description, like the VeldeTro flags.
	''' </summary>
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeponukatNakupnuCenuNaOBJV", "Na nových položkách OBJV neponúkať poslednú nákupnú cenu")> _
	Public Property NeponukatNakupnuCenuNaOBJV() As Boolean
		Get
			Return _neponukatNakupnuCenuNaOBJV
		End Get
		Set(value As Boolean)
			SetPropertyValue("NeponukatNakupnuCenuNaOBJV", _neponukatNakupnuCenuNaOBJV, value)
		End Set
	End Property

	''' <summary>
	''' Also caption-only. The flag is stored here, while refusing the deletion happens where orders
	''' are deleted.
	''' </summary>
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazVymazatObjAkJeZNejVygenerovanyDL", "Zákaz vymazať OBJ, ak je z nej vygenerovaný DL")> _
	Public Property ZakazVymazatObjAkJeZNejVygenerovanyDL() As Boolean
		Get
			Return _zakazVymazatObjAkJeZNejVygenerovanyDL
		End Get
		Set(value As Boolean)
			SetPropertyValue("ZakazVymazatObjAkJeZNejVygenerovanyDL", _zakazVymazatObjAkJeZNejVygenerovanyDL, value)
		End Set
	End Property

	''' <summary>
	''' Per its description, turning this on allows a deposit above 100% on a received order, for
	''' example 1 200 on an order of 1 000, which is 120%.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitNaObjdVyssiuZalohu", "EcoSunDataRes", "Na OBJD povoliť zadať zálohu vyššiu ako 100%.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitNaObjdVyssiuZalohu", "Na OBJD povoliť zadať zálohu vyššiu ako 100%")> _
	Public Property PovolitNaObjdVyssiuZalohu() As Boolean
		Get
			Return _PovolitNaObjdVyssiuZalohu
		End Get
		Set(value As Boolean)
			SetPropertyValue("PovolitNaObjdVyssiuZalohu", _PovolitNaObjdVyssiuZalohu, value)
		End Set
	End Property

	''' <summary>
	''' This flag and OtazkaObjvVybavitKorekciou are separate switches for the same question: one
	''' for received orders (OBJD), the other for issued orders (OBJV).
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOtazkaObjdVybavitKorekciou", "EcoSunDataRes", "Otázka - všetky položky objednávky došlej vybaviť korekciou.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OtazkaObjdVybavitKorekciou", "Otázka - všetky položky objednávky došlej vybaviť korekciou.")> _
	Public Property OtazkaObjdVybavitKorekciou() As Boolean
		Get
			Return _OtazkaObjdVybavitKorekciou
		End Get
		Set(value As Boolean)
			SetPropertyValue("OtazkaObjdVybavitKorekciou", _OtazkaObjdVybavitKorekciou, value)
		End Set
	End Property

	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOtazkaObjvVybavitKorekciou", "EcoSunDataRes", "Otázka - všetky položky objednávky vystavenej vybaviť korekciou.")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OtazkaObjvVybavitKorekciou", "Otázka - všetky položky objednávky vystavenej vybaviť korekciou.")> _
	Public Property OtazkaObjvVybavitKorekciou() As Boolean
		Get
			Return _OtazkaObjvVybavitKorekciou
		End Get
		Set(value As Boolean)
			SetPropertyValue("OtazkaObjvVybavitKorekciou", _OtazkaObjvVybavitKorekciou, value)
		End Set
	End Property

	''' <summary>
	''' Per its description, when on, the number of serial numbers entered must match the quantity
	''' exactly: a movement of 3 pieces needs exactly 3 serial numbers. This also applies to SHOP.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVyrCisPovinne", "EcoSunDataRes", "Pri skladových pohyboch a kartách s výrobnými číslami bude povinné zadať presný počet výrobných čísiel (platí aj pre SHOP).")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyrCisPovinne", "Povinné výrobné čísla")> _
	Public Property VyrCisPovinne() As Boolean
		Get
			Return _vyrCisPovinne
		End Get
		Set(value As Boolean)
			SetPropertyValue("VyrCisPovinne", _vyrCisPovinne, value)
		End Set
	End Property

	''' <summary>
	''' Its description gives three cases. If the document has no cost center and the organization
	''' has one, it is filled in anyway. If the document already has one and this flag is on, it is
	''' overwritten with the organization's. If the organization has none, nothing is filled.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNastavitDokladuHSOrganizacie", "EcoSunDataRes", "Nastaviť (prepísať) dokladu hospodárske stredisko z organizácie aj ak na doklade je už HS vyplnené. (Ak organizácia nemá HS, nevyplní sa. Ak doklad HS nastavené nemá a organizácia má, nastaví sa automaticky)")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastavitDokladuHSOrganizacie", "Nastaviť dokladu HS organizácie aj ak už je vyplnené")> _
	Public Property NastavitDokladuHSOrganizacie() As Boolean
		Get
			Return _nastavitDokladuHSOrganizacie
		End Get
		Set(value As Boolean)
			SetPropertyValue("NastavitDokladuHSOrganizacie", _nastavitDokladuHSOrganizacie, value)
		End Set
	End Property

	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPonechatPovodneOknoPriImportovaniPoloziek", "EcoSunDataRes", "Pri importe položiek ponechať starý spôsob selekcie položiek z dokladov")> _
	<DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PonechatPovodneOknoPriImportovaniPoloziek", "Ponechať pôvodné okno pri importovaní položiek")> _
	Public Property PonechatPovodneOknoPriImportovaniPoloziek() As Boolean
		Get
			' Only selects which selection window is used; the stored value is a plain flag.
			Return _ponechatPovodneOknoPriImportovaniPoloziek
		End Get
		Set(value As Boolean)
			SetPropertyValue("PonechatPovodneOknoPriImportovaniPoloziek", _ponechatPovodneOknoPriImportovaniPoloziek, value)
		End Set
	End Property

	''' <summary>
	''' Per its description, copying FA, DL, OBJ, PF, CP or CD documents then sets issue, receipt,
	''' accounting, tax, order and proforma dates to the current date instead of taking them from
	''' the source.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKopiaAktualnyDatum", "EcoSunDataRes", "Pri kópii dokladu FA,DL,OBJ,PF,CP,CD sa nastavia aktuálne dátumy (Vystavenie, Prijatie, Účtovné plnenie, Daňové plnenie, Dátum OBJ, Dátum PF)")> _
	<DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "KopiaAktualnyDatum", "Pri kópii dokladu nastaviť aktuálny dátum")> _
	Public Property KopiaAktualnyDatum() As Boolean
		Get
			Return _kopiaAktualnyDatum
		End Get
		Set(value As Boolean)
			SetPropertyValue("KopiaAktualnyDatum", _kopiaAktualnyDatum, value)
		End Set
	End Property


	''' <summary>
	''' Affects the order list offered by the Vybaviť OBJ/PF function; the setter only stores the
	''' switch.
	''' </summary>
	<DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFiltrovatObjNaDoklad", "EcoSunDataRes", "Vo funkcii Vybaviť OBJ/PF filtrovať objednávky")> _
	<DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FiltrovatObjNaDoklad", "Filtrovať objednávky pri výbere na doklad")> _
	Public Property FiltrovatObjNaDoklad() As Boolean
		Get
			Return _filtrovatObjNaDoklad
		End Get
		Set(value As Boolean)
			SetPropertyValue("FiltrovatObjNaDoklad", _filtrovatObjNaDoklad, value)
		End Set
	End Property


	''' <summary>
	''' When this is on, Ralvevio output uses a dot instead of a comma as the decimal separator, for
	''' example 12.50 rather than 12,50.
	''' </summary>
	<DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou", "Ralvevio - oddelovať desatinné miesta bodkou namiesto čiarkou")> _
	Public Property Ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou() As Boolean
		Get
			Return _ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou
		End Get
		Set(value As Boolean)
			' The long name appears three times: in the property, in the SetPropertyValue string
			' and in the resource key. Renaming it requires changing all three together so that
			' notification and captions stay aligned.
			SetPropertyValue("Ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou", _ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou, value)
		End Set
	End Property

End Class
