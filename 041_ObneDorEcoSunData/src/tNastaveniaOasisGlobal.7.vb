' Holds the global settings of tNastaveniaOasisGlobal as persistent XPO properties. They cover
' flags that make fields mandatory on documents, receipt printing options and a QR weight mask.
' They also cover Romanian fiscal module settings, document-type lists for VAT rules, a
' synchronization user, and target document types for an XML import and a CSV import. Each getter
' returns its private backing field, and each setter hands the property name, that field by
' reference and the new value to XPO's SetPropertyValue, which writes the field and raises the
' change notification the session uses to mark the object modified. No setter validates, trims or
' cross-checks its value, so list-like strings are stored exactly as entered.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun


    ''' <summary>
    ''' The display-name attribute takes type, resource name, key and default text, while the
    ''' description attribute on the next line takes type, key, resource name and default text. Keep
    ''' that order when adding a setting, because swapping the two middle strings still compiles.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HSNaSkladovychDokladoch", "Povinné HS na skladových dokladoch")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHSNaSkladovychDokladoch", "EcoSunDataRes", "Hospodárske stredisko je povinné na externých a interných skladových dokladoch")>
    Public Property HSNaSkladovychDokladoch() As Boolean
        Get
            Return _hsNaSkladovychDokladoch
        End Get
        Set(ByVal value As Boolean)
            ' NameOf keeps the notified name equal to the property name through renames. XPO's
            ' SetPropertyValue compares the old and new values, assigns and raises the change only
            ' when they differ, and its Boolean result is not used here.
            SetPropertyValue(Of Boolean)(NameOf(Me.HSNaSkladovychDokladoch), _hsNaSkladovychDokladoch, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is independent of HSNaSkladovychDokladoch. Requiring the centre on both quotes and
    ''' stock documents needs both switches set, and clearing one leaves the other unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "HSNaCenovychPonukach", "Povinné HS na cenových ponukách")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalHSNaCenovychPonukach", "EcoSunDataRes", "Hospodárske stredisko je povinné na cenových ponukách")>
    Public Property HSNaCenovychPonukach() As Boolean
        Get
            Return _hsNaCenovychPonukach
        End Get
        Set(ByVal value As Boolean)
            ' Setting the same value again is skipped by SetPropertyValue, so re-saving an
            ' unchanged form does not mark this setting dirty.
            SetPropertyValue(Of Boolean)(NameOf(Me.HSNaCenovychPonukach), _hsNaCenovychPonukach, value)
        End Set
    End Property


    ''' <summary>
    ''' Only the on/off state is stored. Nothing in this class checks invoices against it, so any
    ''' rule that rejects a missing symbol must read this flag.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VSNaFakturachDoslych", "Povinný VS na faktúrach došlých")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVSNaFakturachDoslych", "EcoSunDataRes", "Variabilný symbol je povinný na faktúrach došlých")>
    Public Property VSNaFakturachDoslych() As Boolean
        Get
            Return _vSNaFakturachDoslych
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.VSNaFakturachDoslych), _vSNaFakturachDoslych, value)
        End Set
    End Property

    ''' <summary>
    ''' This has the same shape as the received-invoice flag above but is a separate column. Turning
    ''' on the variable symbol for invoices does not imply it for orders.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VSOBJNaObjednavkachDoslych", "Povinný VS_OBJ na objednávkach došlých")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVSOBJNaObjednavkachDoslych", "EcoSunDataRes", "Číslo objednávky odberateľa (VS_OBJ) je povinné na objednávkach došlých")>
    Public Property VSOBJNaObjednavkachDoslych() As Boolean
        Get
            Return _VSOBJNaObjednavkachDoslych
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.VSOBJNaObjednavkachDoslych), _VSOBJNaObjednavkachDoslych, value)
        End Set
    End Property

    ''' <summary>
    ''' One flag covers item rows of two document kinds together, received orders and issued
    ''' pro-forma invoices, according to its description. The requirement cannot be set for only one
    ''' of them through this property.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DatumExpediciePolozkaODPFV", "Povinný dátum expedície na položke ODPFV")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDatumExpediciePolozkaODPFV", "EcoSunDataRes", "Dátum expedície na položke objednávky došlej/predfaktúry vystavenej je povinný údaj")>
    Public Property DatumExpediciePolozkaODPFV() As Boolean
        Get
            Return _DatumExpediciePolozkaODPFV
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.DatumExpediciePolozkaODPFV), _DatumExpediciePolozkaODPFV, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a single global switch for copying texts onto generated documents. It has no
    ''' per-document-type variant in this class.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrenasatTextyNaDoklady", "Prenášať texty na generované doklady")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrenasatTextyNaDoklady", "EcoSunDataRes", "Na generované doklady prenášať texty z pôvodných dokladov")>
    Public Property PrenasatTextyNaDoklady() As Boolean
        Get
            Return _prenasatTextyNaDoklady
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.PrenasatTextyNaDoklady), _prenasatTextyNaDoklady, value)
        End Set
    End Property

    ''' <summary>
    ''' Duplicate printing at sale and at invoice payment are two independent flags. Enabling this
    ''' one leaves TlacDuplikatuUhrada as it is.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TlacDuplikatuPredaj", "Tlač duplikátu pri predaji")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTlacDuplikatuPredaj", "EcoSunDataRes", "Automatická tlač duplikátu bločku pri predaji cez OASIS")>
    Public Property TlacDuplikatuPredaj() As Boolean
        Get
            Return _tlacDuplikatuPredaj
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.TlacDuplikatuPredaj), _tlacDuplikatuPredaj, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is read per payment of an invoice, as its description says. It is kept apart from
    ''' TlacDuplikatuPredaj so that either case can print a duplicate without the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TlacDuplikatuUhrada", "Tlač duplikátu pri úhrade faktúry")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTlacDuplikatuUhrada", "EcoSunDataRes", "Automatická tlač duplikátu bločku pri úhrade faktúry")>
    Public Property TlacDuplikatuUhrada() As Boolean
        Get
            Return _tlacDuplikatuUhrada
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.TlacDuplikatuUhrada), _tlacDuplikatuUhrada, value)
        End Set
    End Property

    ''' <summary>
    ''' Controls whether discount information is printed on receipts. The flag itself carries no
    ''' threshold or format and is a plain Boolean.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ParagonTlacitZlavy", "Tlačiť zľavy")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalParagonTlacitZlavy", "EcoSunDataRes", "Na bločkoch sa budú tlačiť informácie o zľavách")>
    Public Property ParagonTlacitZlavy() As Boolean
        Get
            Return _paragonTlacitZlavy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.ParagonTlacitZlavy), _paragonTlacitZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' This stores a pattern for the QR weight code. Taking the example from its description,
    ''' "20cccxmmmnnnx" is 13 characters: the prefix "20", three product digits, one free character,
    ''' three weight digits, three decimal-weight digits and one free character. The setter accepts
    ''' any string, including one of another length.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MaskaHmotnostQR", "Maska hmotnosti pre tlač QR kódu")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalMaskaHmotnostQR", "EcoSunDataRes", "Maska: povinný prefix, c - číslo tovaru, m - hmotnosť, n - hmotnosť desatiny, x - ľubovoľné (napr.: 20cccxmmmnnnx)")>
    Public Property MaskaHmotnostQR() As String
        Get
            Return _MaskaHmotnostQR
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.MaskaHmotnostQR), _MaskaHmotnostQR, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a directory path kept as text. Nothing here checks that the directory exists, is
    ''' writable or ends with a separator.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoFiscalCesta", "Adresár pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoFiscalCesta", "EcoSunDataRes", "Adresár kde sa budú vytvárať súbory pre rumunský fiškálny modul")>
    Public Property RoFiscalCesta() As String
        Get
            Return _roFiscalCesta
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoFiscalCesta), _roFiscalCesta, value)
        End Set
    End Property
    ''' <summary>
    ''' RoPokladna, RoUcet, RoUcetPK and RoHS form one group used for invoice payments through the
    ''' Romanian fiscal module. All four are String codes rather than object references, so renaming
    ''' the target record elsewhere does not update them.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoPokladna", "Pokladňa pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoPokladna", "EcoSunDataRes", "Pokladňa pre úhrady FA cez rumunský fiškálny modul")>
    Public Property RoPokladna() As String
        Get
            Return _roPokladna
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoPokladna), _roPokladna, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the account for invoice payments through the Romanian module. It is stored
    ''' separately from RoUcetPK, and either may be set without the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoUcet", "Účet pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoUcet", "EcoSunDataRes", "Účet pre úhrady FA cez rumunský fiškálny modul")>
    Public Property RoUcet() As String
        Get
            Return _roUcet
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoUcet), _roUcet, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a second account setting for the same payments, distinguished by the PK suffix. It
    ''' is independent of RoUcet and also unchecked.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoUcetPK", "Účet pre RO fiškálny modul (PK)")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoUcetPK", "EcoSunDataRes", "Účet pre úhrady FA cez rumunský fiškálny modul (PK)")>
    Public Property RoUcetPK() As String
        Get
            Return _roUcetPK
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoUcetPK), _roUcetPK, value)
        End Set
    End Property
    ''' <summary>
    ''' The economic centre for Romanian payments is kept as text here, unlike any reference type.
    ''' An empty or misspelled code is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoHS", "HS pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoHS", "EcoSunDataRes", "Hosporárske stredisko pre úhrady FA cez rumunský fiškálny modul")>
    Public Property RoHS() As String
        Get
            Return _roHS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoHS), _roHS, value)
        End Set
    End Property
    ''' <summary>
    ''' According to its description, 0 and 1 both select Nazov, 2 selects Nazov2 and 3 selects
    ''' Nazov3. The setter accepts any Integer, so a value such as 5 or -1 is stored unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoNazovTlac", "Tlač názvu položky pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoNazovTlac", "EcoSunDataRes", "Rumunský fiškálny modul bude tlačiť Nazov, Nazov2, alebo Nazov3 z katalógu (0, 1 - Nazov, 2 - Nazov2, 3 - Nazov3)")>
    Public Property RoNazovTlac() As Integer
        Get
            Return _roNazovTlac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Me.RoNazovTlac), _roNazovTlac, value)
        End Set
    End Property
    ''' <summary>
    ''' This holds several document types in one string separated by semicolons, as in
    ''' "202-RO;202-10;202-23". This property neither splits nor validates the list, so spaces or a
    ''' trailing semicolon are kept as typed.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoTypyDokladov", "Typy dokladov pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoTypyDokladov", "EcoSunDataRes", "Rumunský fiškálny modul bude použitý pre dané typy dokladov ""202"" (napr.: 202-RO;202-10;202-23)")>
    Public Property RoTypyDokladov() As String
        Get
            Return _roTypyDokladov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoTypyDokladov), _roTypyDokladov, value)
        End Set
    End Property

    ''' <summary>
    ''' The XPO Size attribute sets this column to 200 characters. The other string properties here
    ''' have no Size and map to XPO's default length of 100, so a long type list fits only in this
    ''' property.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoTypyDoklKurzRozdiel", "Typy dokladov kurzového zisku/straty pre RO")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoTypyDoklKurzRozdiel", "EcoSunDataRes", "Rumunské typy dokladov pre kurzový zisk/stratu")>
    <Size(200)>
    Public Property RoTypyDoklKurzRozdiel() As String
        Get
            Return _roTypyDoklKurzRozdiel
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoTypyDoklKurzRozdiel), _roTypyDoklKurzRozdiel, value)
        End Set
    End Property

    ''' <summary>
    ''' This document kind goes with the exchange-gain and exchange-loss accounts below. The three
    ''' values are stored independently, with no check that they match.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoDruhDokladu", "Druh dokladu kurzového zisku/straty pre RO fiškálny modul")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoDruhDokladu", "EcoSunDataRes", "Rumunský fiškálny modul druh dokladu pre kurzový zisk/stratu")>
    Public Property RoDruhDokladu() As String
        Get
            Return _roDruhDokladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoDruhDokladu), _roDruhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Exchange gains and losses use two separate accounts. Setting only one leaves the other at
    ''' its stored value.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoUcetKurzovehoZisku", "Účet kurzového zisku pre RO")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoUcetKurzovehoZisku", "EcoSunDataRes", "Rumunský účet kurzového zisku")>
    Public Property RoUcetKurzovehoZisku() As String
        Get
            Return _roUcetKurzovehoZisku
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoUcetKurzovehoZisku), _roUcetKurzovehoZisku, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the loss account, the counterpart of RoUcetKurzovehoZisku, with the same unchecked
    ''' String storage.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "RoUcetKurzovejStraty", "Účet kurzovej straty pre RO")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRoUcetKurzovejStraty", "EcoSunDataRes", "Rumunský účet kurzovej straty")>
    Public Property RoUcetKurzovejStraty() As String
        Get
            Return _roUcetKurzovejStraty
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.RoUcetKurzovejStraty), _roUcetKurzovejStraty, value)
        End Set
    End Property

    ''' <summary>
    ''' This holds the document types that may use a 0% VAT rate, as one string with ";" as the
    ''' separator its description asks for. For example, two types would be stored as "A;B", and the
    ''' reading code does the splitting.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "AcTypyPreNulovuSadzbu", "Povoliť 0% sadzbu na typoch *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAcTypyPreNulovuSadzbu", "EcoSunDataRes", "Typy dokladov pre ktoré bude povolená 0% sadzba DPH. * Ako oddeľovač typov použiťe "";""")>
    Public Property AcTypyPreNulovuSadzbu() As String
        Get
            Return _acTypyPreNulovuSadzbu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.AcTypyPreNulovuSadzbu), _acTypyPreNulovuSadzbu, value)
        End Set
    End Property

    ''' <summary>
    ''' The display-name key has the longer prefix NastaveniatNastaveniaOasisGlobal, unlike the bare
    ''' keys used by most properties above. Any resource entry must match this exact spelling.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalAcTypyPreSlovenskeIcdph", "Povoliť slovenské IČDPH na typoch *")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalAcTypyPreSlovenskeIcdph", "EcoSunDataRes", "Typy dokladov pre ktoré bude povolené slovenské IČDPH. * Ako oddeľovač typov použiťe "";""")>
    Public Property AcTypyPreSlovenskeIcdph() As String
        Get
            Return _acTypyPreSlovenskeIcdph
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.AcTypyPreSlovenskeIcdph), _acTypyPreSlovenskeIcdph, value)
        End Set
    End Property

    ''' <summary>
    ''' This identifier preselects the organization for quick cash-sale entry on the FV and DL
    ''' documents named in its caption. The getter and setter use the field
    ''' _prednastaveICOOrganizacie, whose name differs slightly from the property's.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalPrednastaveneICOOrganizacie", "IČO pre rýchly výber hotovostného predaja na FV a DL")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrednastaveneICOOrganizacie", "EcoSunDataRes", "Prednastavené IČO hotovostného predaja")>
    Public Property PrednastaveneICOOrganizacie() As String
        Get
            Return _prednastaveICOOrganizacie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.PrednastaveneICOOrganizacie), _prednastaveICOOrganizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' True selects the production server and False the test server of the API named in the
    ''' caption. Because it is a Boolean, there is no third choice.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouziProdukcnyServerOasybriApi", "Použi produkčný server Oasybri API")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPouziProdukcnyServerOasybriApi", "EcoSunDataRes", "Nastavenie produkčného alebo testovacieho servera pre Oasybri API")>
    Public Property PouziProdukcnyServerOasybriApi() As Boolean
        Get
            Return _pouziProdukcnyServerOasybriApi
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Me.PouziProdukcnyServerOasybriApi), _pouziProdukcnyServerOasybriApi, value)
        End Set
    End Property

    ''' <summary>
    ''' The login name and the user reference on the next property are two independent settings.
    ''' Setting one neither fills in nor clears the other, so both can disagree or both be empty.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpustiSynchronizaciuPreLoginMeno", "Meno užívateľa pre synchronizáciu dát")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpustiSynchronizaciuPreLoginMeno", "EcoSunDataRes", "Spusti synchronizáciu dát pre užívateľa s login menom")>
    Public Property SpustiSynchronizaciuPreLoginMeno() As String
        Get
            Return _spustiSynchronizaciuPreLoginMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.SpustiSynchronizaciuPreLoginMeno), _spustiSynchronizaciuPreLoginMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' This is typed as tUzivatel rather than text. SetPropertyValue(Of tUzivatel) stores the
    ''' object given, or Nothing, and notifies the change in the same way as the scalar settings.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SpustiSynchronizaciuPreUzivatela", "Užívateľ pre synchronizáciu dát")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSpustiSynchronizaciuPreUzivatela", "EcoSunDataRes", "Spusti synchronizáciu dát pre užívateľa")>
    Public Property SpustiSynchronizaciuPreUzivatela() As tUzivatel
        Get
            Return _spustiSynchronizaciuPreUzivatela
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(Of tUzivatel)(NameOf(Me.SpustiSynchronizaciuPreUzivatela), _spustiSynchronizaciuPreUzivatela, value)
        End Set
    End Property

    ''' <summary>
    ''' The XML import settings come in pairs per ClassDocument value 1, 2 and 3: a document type
    ''' for the normal case and a "d" variant for the credit-note case. Six String properties cover
    ''' the three classes.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu1", "Typ dokladu pre ClassDocument=1   11B")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu1", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=1 ... 11B")>
    Public Property FenvariaTypDokladu1() As String
        Get
            Return _fenvariaTypDokladu1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu1), _fenvariaTypDokladu1, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the credit-note type for ClassDocument 1. Leaving it empty while FenvariaTypDokladu1
    ''' is set is not prevented here.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu1d", "Typ dokladu pre ClassDocument=1  11B dobropis")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu1d", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=1 ... 11B dobropis")>
    Public Property FenvariaTypDokladu1d() As String
        Get
            Return _fenvariaTypDokladu1d
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu1d), _fenvariaTypDokladu1d, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the normal document type for ClassDocument 2, paired with FenvariaTypDokladu2d
    ''' below.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu2", "Typ dokladu pre ClassDocument=2   11V")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu2", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=2 ... 11V")>
    Public Property FenvariaTypDokladu2() As String
        Get
            Return _fenvariaTypDokladu2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu2), _fenvariaTypDokladu2, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the credit-note counterpart for ClassDocument 2, stored independently of its pair.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu2d", "Typ dokladu pre ClassDocument=2   11V dobropis")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu2d", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=2 ... 11V dobropis")>
    Public Property FenvariaTypDokladu2d() As String
        Get
            Return _fenvariaTypDokladu2d
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu2d), _fenvariaTypDokladu2d, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the normal document type for ClassDocument 3, the last class with a setting in this
    ''' file.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu3", "Typ dokladu pre ClassDocument=3   11T")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu3", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=3 ... 11T")>
    Public Property FenvariaTypDokladu3() As String
        Get
            Return _fenvariaTypDokladu3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu3), _fenvariaTypDokladu3, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the credit-note type for ClassDocument 3. With it, every ClassDocument value from 1
    ''' to 3 has both a normal and a credit-note setting.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaTypDokladu3d", "Typ dokladu pre ClassDocument=3   11T dobropis")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaTypDokladu3d", "EcoSunDataRes", "Import z XML-Fenvaria: Typ dokladu pre ClassDocument=3 ... 11T dobropis")>
    Public Property FenvariaTypDokladu3d() As String
        Get
            Return _fenvariaTypDokladu3d
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaTypDokladu3d), _fenvariaTypDokladu3d, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption's default text ends with two trailing spaces. The warehouse value itself is
    ''' stored as text with no lookup.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaSklad", "Importovať do skladu  ")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaSklad", "EcoSunDataRes", "Import z XML-Fenvaria: Sklad, do ktorého treba importovať")>
    Public Property FenvariaSklad() As String
        Get
            Return _fenvariaSklad
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaSklad), _fenvariaSklad, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the target stock card for the XML import. Like FenvariaSklad, it is plain text with
    ''' no lookup or check in this class.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FenvariaKarta", "Importovať na skladovú kartu")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalFenvariaKarta", "EcoSunDataRes", "Import z XML-Fenvaria: Skladová karta ... cmat vo var_1.dat")>
    Public Property FenvariaKarta() As String
        Get
            Return _fenvariaKarta
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.FenvariaKarta), _fenvariaKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the source directory for the CSV import, stored as a plain path string. The caption
    ''' text again carries trailing spaces.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaCesta", "Adresár CSV-súborov  ")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaCesta", "EcoSunDataRes", "Import z CSV-súborov: adresár so súbormi pre import")>
    Public Property ZatazenkaCesta() As String
        Get
            Return _zatazenkaCesta
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaCesta), _zatazenkaCesta, value)
        End Set
    End Property

    ''' <summary>
    ''' The CSV import keeps one receipt type per item group, P, S, T and Z, plus one issue type,
    ''' ZatazenkaVydaj. All five are separate String settings.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaTypP", "Príjemka pre výrobky 151")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaTypP", "EcoSunDataRes", "Import z CSV-súborov: import výrobkov")>
    Public Property ZatazenkaTypP() As String
        Get
            Return _zatazenkaTypP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaTypP), _zatazenkaTypP, value)
        End Set
    End Property

    ''' <summary>
    ''' The display-name key uses the longer NastaveniatNastaveniaOasisGlobal prefix, unlike the
    ''' other CSV import keys around it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalZatazenkaTypS", "Vrátené pekárenské výrobky 151")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaTypS", "EcoSunDataRes", "Import z CSV-zaťaženka: import pekárenských výrobkov")>
    Public Property ZatazenkaTypS() As String
        Get
            Return _zatazenkaTypS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaTypS), _zatazenkaTypS, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the receipt type for goods in the CSV import. Nothing ties it to ZatazenkaTypP, so
    ''' both may even hold the same type.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaTypT", "Príjemka pre tovary 151")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaTypT", "EcoSunDataRes", "Import z CSV-zaťaženka: import tovarov")>
    Public Property ZatazenkaTypT() As String
        Get
            Return _zatazenkaTypT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaTypT), _zatazenkaTypT, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the receipt type for the pastry items, with its issue counterpart in ZatazenkaVydaj
    ''' below.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaTypZ", "Príjemka pre zákusky 151")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaTypZ", "EcoSunDataRes", "Import z CSV-zaťaženka: import zákuskov")>
    Public Property ZatazenkaTypZ() As String
        Get
            Return _zatazenkaTypZ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaTypZ), _zatazenkaTypZ, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the only issue-side type in the CSV group. The four receipt properties above stay
    ''' independent of it, so changing it affects only the issue document type.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZatazenkaVydaj", "Výdajka pre zákusky 202")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalZatazenkaVydaj", "EcoSunDataRes", "Import z CSV-zaťaženka: výdaj zákuskov")>
    Public Property ZatazenkaVydaj() As String
        Get
            Return _zatazenkaVydaj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Me.ZatazenkaVydaj), _zatazenkaVydaj, value)
        End Set
    End Property

End Class
