' Holds the program-wide settings record as a set of persistent switches: mostly Boolean flags,
' plus one Decimal rate, one Integer period and two text values. Other parts of the program read
' these switches to change how documents, stock cards, orders and packaging behave. Every property
' follows one pattern: the getter returns a private backing field, and the setter passes three
' things to the inherited SetPropertyValue: the property name, that field by reference, and the
' new value. Because of this, every change goes through the base class's change handling instead
' of a plain assignment. The two attributes on each property pair a resource key in EcoSunDataRes
' with fallback Slovak text for the caption and tooltip shown in editors. No setter validates,
' clamps or cross-checks its input, so any value of the declared type is stored exactly as given.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data.DBA

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base



Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

#Region "Atributy Globals"

#End Region

#Region "Vlasnosti"                 ' *** Vlastnosti TABULKY, o ktoru ide ***

    ' *** Editacne vlastnosti ***

    ''' <summary> Priznak povolenia priamej opravy sumáru dokladu v PE a CP </summary> 
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitCtrlF8", "EcoSunDataRes", "Povoliť priamu opravu sumáru dokladu v PE a CP. Neodporúčame, môže spôsobiť vážny nesúlad pri DPH, účtovaní a prehľadoch. Korektný spôsob korekcie sumáru je pridanie a editácia položky DPH.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitCtrlF8", "Povoliť priamu opravu sumáru dokladu")>
    Public Property PovolitCtrlF8() As Boolean
        Get
            ' The getter returns the backing field as it is, with no defaulting, lookup or
            ' conversion, so callers see exactly the last value that was set or loaded.
            Return _povolitCtrlF8
        End Get
        Set(ByVal Value As Boolean)
            ' Writing through SetPropertyValue rather than assigning _povolitCtrlF8 directly lets
            ' the change be noticed and raised as a property change. A direct field write would
            ' skip that step. The first argument must match the property name exactly, or the
            ' change is reported under the wrong member.
            SetPropertyValue("PovolitCtrlF8", _povolitCtrlF8, Value)
        End Set
    End Property

    ''' <summary>
    ''' Argument order differs between the two attributes. DXLocalizedDescription takes the resource
    ''' key second and "EcoSunDataRes" third. DXDisplayName takes "EcoSunDataRes" second and its key
    ''' third. A new property must keep each attribute's own order, or the resource name is looked
    ''' up as a key.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPouzitStarySposobPayNordeVio", "EcoSunDataRes", "Použiť starý spôsob generovania PayNordeVio - neobsahuje meno príjemcu (BeneficiaryName)")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzitStarySposobPayNordeVio", "Použiť starý spôsob generovania PayNordeVio")>
    Public Property PouzitStarySposobPayNordeVio() As Boolean
        Get
            Return _pouzitStarySposobPayNordeVio
        End Get
        Set(ByVal Value As Boolean)
            ' This setter stores only the switch. Nothing in this class changes how anything is
            ' generated when it flips; it simply keeps True or False for code that reads it.
            SetPropertyValue("PouzitStarySposobPayNordeVio", _pouzitStarySposobPayNordeVio, Value)
        End Set
    End Property

    ''' <summary>
    ''' Only the on/off state is kept here. The property performs no checking of identification
    ''' numbers itself, and setting it raises no check on records already saved.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKontrolaIcoIcDPHPredUlozenim", "EcoSunDataRes", "Pred uložením VE dokladu sa bude overovať správnosť IČO a IČDPH")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KontrolaIcoIcDPHPredUlozenim", "Kontrola IČO a IČDPH pred uložením dokladu")>
    Public Property KontrolaIcoIcDPHPredUlozenim() As Boolean
        Get
            Return _kontrolaIcoIcDPHPredUlozenim
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("KontrolaIcoIcDPHPredUlozenim", _kontrolaIcoIcDPHPredUlozenim, Value)
        End Set
    End Property

    ''' <summary>
    ''' Here the display-name key carries an extra prefix in front of the property name, while the
    ''' description key follows the usual pattern. Renaming either key means renaming its resource
    ''' entry to match, or the fallback text is shown instead.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit", "EcoSunDataRes", "Zakázané nahrávanie položiek na doklade, ak má organizácia nastavený individuálny kredit")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit", "Zakázané nahrávanie položiek na doklade, ak má organizácia nastavený individuálny kredit")>
    Public Property ZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit() As Boolean
        Get
            Return _zakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit
        End Get
        Set(value As Boolean)
            ' The setter declares a lowercase value parameter. Since Visual Basic is
            ' case-insensitive, this behaves exactly like the Value parameter used by the other
            ' setters.
            SetPropertyValue("ZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit", _zakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit, value)
        End Set
    End Property

    ''' <summary>
    ''' The flag changes only the scope of the duplicate check named in its description. With it
    ''' off, the same PLU on cards in two different warehouses is not treated as a duplicate across
    ''' them.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDuplicitaPLUVsetkySklady", "EcoSunDataRes", "Duplicita čísla PLU na skladových kartách sa bude kontrolovať po všetkých skladoch")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DuplicitaPLUVsetkySklady", "Duplicitu PLU kontrolovať za všetky sklady")>
    Public Property DuplicitaPLUVsetkySklady() As Boolean
        Get
            Return _duplicitaPLUVsetkySklady
        End Get
        Set(value As Boolean)
            SetPropertyValue("DuplicitaPLUVsetkySklady", _duplicitaPLUVsetkySklady, value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriKopiiKartyPreniestNakupneCeny", "EcoSunDataRes", "Pri kópii karty skopírovať aj nákupné ceny")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriKopiiKartyPreniestNakupneCeny", "Pri kópii karty skopírovať aj nákupné ceny")>
    Public Property PriKopiiKartyPreniestNakupneCeny() As Boolean
        Get
            ' This backing field starts with an uppercase letter, unlike its neighbours. Visual
            ' Basic treats _PriKopiiKartyPreniestNakupneCeny and _priKopiiKartyPreniestNakupneCeny
            ' as the same name, so a second field differing only in case would not compile.
            Return _PriKopiiKartyPreniestNakupneCeny
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PriKopiiKartyPreniestNakupneCeny", _PriKopiiKartyPreniestNakupneCeny, Value)
        End Set
    End Property

    ''' <summary>
    ''' When this flag is False, its description gives two fallbacks: the document date, or a period
    ''' configured elsewhere. The property records only which of the two modes applies.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrehladStavovPodlaAktDatumu", "EcoSunDataRes", "V prehľade stavov na karte nastaviť obdobie vždy podľa aktuálneho dátumu. V opačnom prípade sa nastaví obdobie prehľadu podľa dátumu na doklade prípadne podľa nastaveného obdobia v OASIS-e.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrehladStavovPodlaAktDatumu", "V prehľade stavov nastaviť obdobie podľa aktuálneho dátumu")>
    Public Property PrehladStavovPodlaAktDatumu() As Boolean
        Get
            Return _prehladStavovPodlaAktDatumu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PrehladStavovPodlaAktDatumu", _prehladStavovPodlaAktDatumu, Value)
        End Set
    End Property

    ''' <summary>
    ''' This switch only allows the marking; it does not mark any card itself. Cards already flagged
    ''' keep their state if the switch is later turned off, because the setter touches nothing but
    ''' its own field.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPovolitKomisNaSkladovejKarte", "EcoSunDataRes", "Povoliť označiť bežné skladové karty ako komisné (katalógové karty nemusia byť zavedené ako komisné).")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PovolitKomisNaSkladovejKarte", "Povoliť označiť bežné skladové karty ako komisné")>
    Public Property PovolitKomisNaSkladovejKarte() As Boolean
        Get
            Return _povolitKomisNaSkladovejKarte
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("PovolitKomisNaSkladovejKarte", _povolitKomisNaSkladovejKarte, Value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the rate exact, so a value such as 0.15 is stored without binary rounding. The
    ''' setter accepts zero or negative rates unchanged.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpotrebnaDanSadzba", "EcoSunDataRes", "Všeobecná sadzba pre spotrebnú daň")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpotrebnaDanSadzba", "Sadzba pre spotrebnú daň")>
    Public Property SpotrebnaDanSadzba() As Decimal
        Get
            Return Me._spotrebnaDanSadzba
        End Get
        Set
            ' A Set block with no parameter list gets an implicit Value of the property's own
            ' type, here Decimal. The Me qualifier refers to the same field that unqualified
            ' access would reach.
            SetPropertyValue("SpotrebnaDanSadzba", Me._spotrebnaDanSadzba, Value)
        End Set
    End Property

    ''' <summary>
    ''' The display-name key here is a whole sentence, including spaces and a trailing period. Its
    ''' resource entry must use that exact text, period included, for the lookup to match.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKontrolaDuplicitaNazovKatalog", "EcoSunDataRes", "Kontrola duplicity názvu v katalógu.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Kontrola duplicity názvu v katalógu.", "Kontrolovať duplicitu názvu v katalógu")>
    Public Property KontrolaDuplicitaNazovKatalog() As Boolean
        Get
            Return Me._kontrolaDuplicitaNazovKatalog
        End Get
        Set
            SetPropertyValue("KontrolaDuplicitaNazovKatalog", Me._kontrolaDuplicitaNazovKatalog, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(255) sets the stored column to 255 characters. A semicolon-separated list of warehouse
    ''' numbers such as "1;2;15" fits easily, but a list longer than 255 characters exceeds the
    ''' column.
    ''' </summary>
    <Size(255)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSkladyPreZobrazenieStavuVGride", "EcoSunDataRes", "Zoznam skladov, pre ktoré sa zobrazí súčet stavov v tabuľke kariet v stĺpci 'Stav na vybraných skladoch'. Zadávajú sa čísla skladov oddelené bodkočiarkou.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SkladyPreZobrazenieStavuVGride", "Sklady pre zobrazenie stavu v stĺpci 'Stav na vybraných skladoch'")>
    Public Property SkladyPreZobrazenieStavuVGride() As String
        Get
            Return Me._skladyPreZobrazenieStavuVGride
        End Get
        Set
            ' The text is stored untrimmed and unparsed. Nothing, an empty string, or a malformed
            ' list such as "1;;x" are all accepted here, so any reader must cope with them.
            SetPropertyValue("SkladyPreZobrazenieStavuVGride", Me._skladyPreZobrazenieStavuVGride, Value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNastavitPrehlad5NaVsetkyRoky", "EcoSunDataRes", "Prehľad pohybov na karte sa zobrazí za všetky roky. Ak je parameter vypnutý, zobrazia sa pohyby za aktuálny rok.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastavitPrehlad5NaVsetkyRoky", "Prehľad pohybov na karte sa zobrazí za všetky roky")>
    Public Property NastavitPrehlad5NaVsetkyRoky() As Boolean
        Get
            Return Me._nastavitPrehlad5NaVsetkyRoky
        End Get
        Set
            ' With the flag off, its description limits the movement overview to the current year.
            ' Turning it on widens that view to every year but changes no stored data.
            SetPropertyValue("NastavitPrehlad5NaVsetkyRoky", Me._nastavitPrehlad5NaVsetkyRoky, Value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalStavObaluPoPartnerochRozdelitAjPoPrevadzkach", "EcoSunDataRes", "Stav obalu po partneroch rozdeliť aj po prevádzkach")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "StavObaluPoPartnerochRozdelitAjPoPrevadzkach", "Stav obalu po partneroch rozdeliť aj po prevádzkach")>
    Public Property StavObaluPoPartnerochRozdelitAjPoPrevadzkach() As Boolean
        Get
            Return Me._stavObaluPoPartnerochRozdelitAjPoPrevadzkach
        End Get
        Set
            SetPropertyValue("StavObaluPoPartnerochRozdelitAjPoPrevadzkach", Me._stavObaluPoPartnerochRozdelitAjPoPrevadzkach, Value)
        End Set
    End Property

    ''' <summary>
    ''' The value is a count of months, according to its description. For example, 12 means a
    ''' twelve-month tracking window. The setter accepts 0 or negative numbers without complaint.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDobaSledovaniaPohybovObalu", "EcoSunDataRes", "Doba sledovania pohybov SALDO OBALOV (mes.)")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DobaSledovaniaPohybovObalu", "Doba sledovania pohybov SALDO OBALOV (mes.)")>
    Public Property DobaSledovaniaPohybovObalu() As Integer
        Get
            Return Me._dobaSledovaniaPohybovObalu
        End Get
        Set
            SetPropertyValue("DobaSledovaniaPohybovObalu", Me._dobaSledovaniaPohybovObalu, Value)
        End Set
    End Property

    ''' <summary>
    ''' According to its description, True selects only cards with negative stock and False only
    ''' cards with positive stock. A card whose stock is exactly zero therefore matches neither mode
    ''' of this import.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalImport152KartySoZapStav", "EcoSunDataRes", "Pri importe zostatkov na type 152 uvažovať len karty so záporným stavom. Pri nezapnutom parametri sa uvažujú len karty s kladným stavom.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Import152KartySoZapStav", "Pri importe zostatkov na type 152 uvažovať len karty so záporným stavom.")>
    Public Property Import152KartySoZapStav() As Boolean
        Get
            Return Me._import152KartySoZapStav
        End Get
        Set
            SetPropertyValue("Import152KartySoZapStav", Me._import152KartySoZapStav, Value)
        End Set
    End Property

    ''' <summary>
    ''' This switch and the two transport switches below are independent: setting one changes no
    ''' other field. For example, DopravaNaDokladochVE can be True while DopravaNaDokladochODPFV
    ''' stays False.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHSNaFakturacnychDokladoch", "EcoSunDataRes", "Hospodárske stredisko je povinné na faktúrach, objednávkach a predfaktúrach")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HSNaFakturacnychDokladoch", "Povinné HS na faktúrach, objednávkach a PF")>
    Public Property HSNaFakturacnychDokladoch() As Boolean
        Get
            Return Me._hsNaFakturacnychDokladoch
        End Get
        Set
            SetPropertyValue("HSNaFakturacnychDokladoch", Me._hsNaFakturacnychDokladoch, Value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDopravaNaDokladochVE", "EcoSunDataRes", "Doprava je povinná na dokladoch výdaja externého")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DopravaNaDokladochVE", "Povinná doprava na dokladoch VE")>
    Public Property DopravaNaDokladochVE() As Boolean
        Get
            Return Me._dopravaNaDokladochVE
        End Get
        Set
            SetPropertyValue("DopravaNaDokladochVE", Me._dopravaNaDokladochVE, Value)
        End Set
    End Property

    ''' <summary>
    ''' This covers only the document kinds in its own description. Turning it on has no effect on
    ''' the outgoing issue documents governed by DopravaNaDokladochVE.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDopravaNaDokladochODPFV", "EcoSunDataRes", "Doprava je povinná na dokladoch objednávok došlých a predfaktúr vystavených")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DopravaNaDokladochODPFV", "Povinná doprava na dokladoch OBJD/PFV")>
    Public Property DopravaNaDokladochODPFV() As Boolean
        Get
            Return Me._dopravaNaDokladochODPFV
        End Get
        Set
            SetPropertyValue("DopravaNaDokladochODPFV", Me._dopravaNaDokladochODPFV, Value)
        End Set
    End Property

    ''' <summary>
    ''' Its description speaks of showing an information window, not of blocking. The property
    ''' itself only records whether that window is wanted.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalOknoPriVydajiDoMinusu", "EcoSunDataRes", "Pri výdaji do mínusu zobraziť informačné okno")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OknoPriVydajiDoMinusu", "Pri výdaji do mínusu (disponibilný stav/okamžitý stav) zobraziť informačné okno")>
    Public Property OknoPriVydajiDoMinusu() As Boolean
        Get
            Return Me._oknoPriVydajiDoMinusu
        End Get
        Set
            SetPropertyValue("OknoPriVydajiDoMinusu", Me._oknoPriVydajiDoMinusu, Value)
        End Set
    End Property

    ''' <summary>
    ''' This switch and NeskladovaPolozkaZachovatCenu below keep price and VAT rate for different
    ''' kinds of card swap. Each setter writes only its own field, so either one can be on without
    ''' the other.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalBodkovaNaSkladovuZachovatCenu", "EcoSunDataRes", "Na formulári položiek pri zmene bodkovej karty na inú kartu zachovať cenu a sadzbu DPH")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BodkovaNaSkladovuZachovatCenu", "Pri zmene bodkovej karty na inú kartu zachovať cenu a sadzbu DPH")>
    Public Property BodkovaNaSkladovuZachovatCenu() As Boolean
        Get
            Return Me._bodkovaNaSkladovuZachovatCenu
        End Get
        Set
            SetPropertyValue("BodkovaNaSkladovuZachovatCenu", Me._bodkovaNaSkladovuZachovatCenu, Value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeskladovaPolozkaZachovatCenu", "EcoSunDataRes", "Na formulári položiek faktúr došlých a objednávok vystavených pri zmene neskladovej karty na inú neskladovú kartu zachovať cenu a sadzbu DPH")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeskladovaPolozkaZachovatCenu", "Pri zmene neskladovej karty na inú neskladovú kartu zachovať cenu a sadzbu DPH")>
    Public Property NeskladovaPolozkaZachovatCenu() As Boolean
        Get
            Return Me._neskladovaPolozkaZachovatCenu
        End Get
        Set
            SetPropertyValue("NeskladovaPolozkaZachovatCenu", Me._neskladovaPolozkaZachovatCenu, Value)
        End Set
    End Property

    ''' <summary>
    ''' With the flag on, item forms show stock before the movement. With it off, they show stock
    ''' that already includes the item's quantity. For example, stock 10 with an issue line of 3
    ''' shows 10 in the first mode and 7 in the second.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZobrazovatStavyPredPohybom", "EcoSunDataRes", "Na formulári položiek zobrazovať okamžitý a disponibilný stav na karte pred pohybom. Pri vypnutom parametri sa zobrazujú stavy so započítaním aktuálneho množstva na položke.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZobrazovatStavyPredPohybom", "Na formulári položiek zobrazovať stavy pred pohybom")>
    Public Property ZobrazovatStavyPredPohybom() As Boolean
        Get
            Return Me._zobrazovatStavyPredPohybom
        End Get
        Set
            SetPropertyValue("ZobrazovatStavyPredPohybom", Me._zobrazovatStavyPredPohybom, Value)
        End Set
    End Property

    ''' <summary>
    ''' When True, its description says the issue-beyond-stock limits are kept per user instead of
    ''' globally. This record only carries the switch that chooses between the two.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVydajNadDispOkamStavUziv", "EcoSunDataRes", "Ak je zapnutý, tak sa parametre výdaja nad disponibilný/okamžitý stav v nastaveniach OASIS nastavujú zvlášť na každého používateľa")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VydajNadDispOkamStavUziv", "Výdaj nad disponibilný/okamžitý stav sa nastavuje na používateľa")>
    Public Property VydajNadDispOkamStavUziv() As Boolean
        Get
            Return Me._vydajNadDispOkamStavUziv
        End Get
        Set
            SetPropertyValue("VydajNadDispOkamStavUziv", Me._vydajNadDispOkamStavUziv, Value)
        End Set
    End Property

    ''' <summary>
    ''' The flag changes only which name is printed as the issuer on documents. The stored documents
    ''' themselves are not rewritten when it changes.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVystavilAktualnyUzivatel", "EcoSunDataRes", "Pri tlači dokladov sa ako ""Vystavil"" použije aktuálny používateľ")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VystavilAktualnyUzivatel", "Na dokladoch tlačiť aktuálneho používateľa")>
    Public Property VystavilAktualnyUzivatel() As Boolean
        Get
            Return Me._vystavilAktualnyUzivatel
        End Get
        Set
            SetPropertyValue("VystavilAktualnyUzivatel", Me._vystavilAktualnyUzivatel, Value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNeaktualizovatPoslednuNakupnuCenu", "EcoSunDataRes", "Neaktualizovať poslednú nákupnú cenu z nákupných dokladov")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NeaktualizovatPoslednuNakupnuCenu", "Neaktualizovať poslednú nákupnú cenu")>
    Public Property NeaktualizovatPoslednuNakupnuCenu() As Boolean
        Get
            Return Me._neaktualizovatPoslednuNakupnuCenu
        End Get
        Set
            SetPropertyValue("NeaktualizovatPoslednuNakupnuCenu", Me._neaktualizovatPoslednuNakupnuCenu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Its description allows one exception: a negative quantity when a whole order is cancelled.
    ''' The property stores the rule's on/off state only and checks no quantities itself.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZakazatZaporneMnozstvoNaOBJD", "EcoSunDataRes", "Nepovoliť zadanie záporného množstva na objednávkach došlých. Záporné množstvo je povolené len pri storne celej objednávky.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazatZaporneMnozstvoNaOBJD", "Nepovoliť zadanie záporného množstva na OBJD")>
    Public Property ZakazatZaporneMnozstvoNaOBJD() As Boolean
        Get
            Return Me._zakazatZaporneMnozstvoNaOBJD
        End Get
        Set
            SetPropertyValue("ZakazatZaporneMnozstvoNaOBJD", Me._zakazatZaporneMnozstvoNaOBJD, Value)
        End Set
    End Property

    ''' <summary>
    ''' The property only stores the switch; it performs no rounding. According to its description,
    ''' with the switch on a remaining quantity of 0.004 rounds to 0.00 and the item counts as done,
    ''' while 0.006 rounds to 0.01 and stays open.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZaokruhlitPotrebneDodatNa01", "EcoSunDataRes", "Na objednávkach zaokrúhliť pri výpočte vybavenosti 'Potrebné dodať' na stotiny, t.j. pri množstve potrebnom dodať menšom ako 0.005 sa uvažuje položka ako vybavená.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZaokruhlitPotrebneDodatNa01", "Na OBJ zaokrúhliť 'Potrebné dodať' na stotiny")>
    Public Property ZaokruhlitPotrebneDodatNa01() As Boolean
        Get
            Return Me._zaokruhlitPotrebneDodatNa01
        End Get
        Set
            SetPropertyValue("ZaokruhlitPotrebneDodatNa01", Me._zaokruhlitPotrebneDodatNa01, Value)
        End Set
    End Property

    ''' <summary>
    ''' Setting this to True only silences a warning. It changes no VAT rate and no values on any
    ''' document.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVypnutHlaskuZmenySadzbyDph25", "EcoSunDataRes", "Nezobrazovať upozornenie pri zmene sadzby DPH pri vybavení dokladu v roku 2025 z objednávky z minulého roku.")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VypnutHlaskuZmenySadzbyDph25", "Nezobrazovať upozornenie pri zmene sadzby DPH pri vybavení dokladu z objednávky")>
    Public Property VypnutHlaskuZmenySadzbyDph25() As Boolean
        Get
            Return Me._vypnutHlaskuZmenySadzbyDph25
        End Get
        Set
            SetPropertyValue("VypnutHlaskuZmenySadzbyDph25", Me._vypnutHlaskuZmenySadzbyDph25, Value)
        End Set
    End Property

    ''' <summary>
    ''' False means only unfulfilled items are loaded during the import, according to its
    ''' description. True means every item of the selected orders is loaded.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriImporteZNevybavenychObjednavokNacitatVsetkyPolozky", "EcoSunDataRes", "Pri importe z nevybavených objednávok načítať všetky položky, inak sa načítajú iba nevybavené položky")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriImporteZNevybavenychObjednavokNacitatVsetkyPolozky", "Pri importe z nevybavených objednávok načítať všetky položky")>
    Public Property PriImporteZNevybavenychObjednavokNacitatVsetkyPolozky() As Boolean
        Get
            Return Me._priImporteZNevybavenychObjednavokNacitatVsetkyPolozky
        End Get
        Set
            SetPropertyValue("PriImporteZNevybavenychObjednavokNacitatVsetkyPolozky", Me._priImporteZNevybavenychObjednavokNacitatVsetkyPolozky, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property is declared as String, so readers must compare text
    ''' rather than test a Boolean. It has no Size attribute, so its column length is the framework
    ''' default rather than the 255 set on SkladyPreZobrazenieStavuVGride.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriAktualizaciiCienPorovnatSPlanomVyroby", "EcoSunDataRes", "Pri aktualizácii cien trvalých objednávok porovnať položky s plánom výroby")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriAktualizaciiCienPorovnatSPlanomVyroby", "Pri aktualizácii cien trvalých objednávok porovnať položky s plánom výroby")>
    Public Property PriAktualizaciiCienPorovnatSPlanomVyroby() As String
        Get
            Return Me._priAktualizaciiCienPorovnatSPlanomVyroby
        End Get
        Set
            SetPropertyValue("PriAktualizaciiCienPorovnatSPlanomVyroby", Me._priAktualizaciiCienPorovnatSPlanomVyroby, Value)
        End Set
    End Property

    ''' <summary>
    ''' This switch and the one below work as a pair. This one decides whether the item selection
    ''' window appears, and the next decides whether the window opens with every item ticked.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek", "EcoSunDataRes", "Pri vytváraní objednávky vystavenej z tabuľky objednávok došlých cez funkciu ""Vytvoriť objednávku na hlavného dodávateľa"" zobraziť okno na výber položiek, ktoré objednať")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek", "Pri vytváraní objednávky vystavenej na hlavného dodávateľa z objednávky došlej vyberať položky")>
    Public Property PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek() As Boolean
        Get
            Return Me._priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek
        End Get
        Set
            SetPropertyValue("PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek", Me._priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek, Value)
        End Set
    End Property

    ''' <summary>
    ''' The setters do not depend on each other. This flag can be stored as True while the previous
    ''' one is False, and then it has nothing to preselect.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsekyPol", "EcoSunDataRes", "Pri vytváraní objednávky vystavenej z tabuľky objednávok došlých cez funkciu ""Vytvoriť objednávku na hlavného dodávateľa"" zobraziť okno na výber položiek, ktoré objednať - prednastavene nech sú všetky položky zakliknuté")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsekyPol", "Pri vyberaní položiek pri vytváraní objednávky vystavenej na hlavného dodávateľa z objednávky došlej prednastaviť zakliknutie")>
    Public Property PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsekyPol() As Boolean
        Get
            ' The backing field is spelled with "Vsetky", while the property name and the
            ' SetPropertyValue string use "Vseky". The string passed must always be the property
            ' name, not the field name.
            Return Me._priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsetkyPol
        End Get
        Set
            ' If the property is renamed, this string must be renamed with it, or the change is
            ' reported under a name that no longer exists.
            SetPropertyValue("PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsekyPol", Me._priVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsetkyPol, Value)
        End Set
    End Property

#End Region
End Class
