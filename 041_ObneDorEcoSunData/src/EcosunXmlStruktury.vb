' Defines the object model for exchanging accounting documents as XML, using the
' System.Xml.Serialization attributes that XmlSerializer reads. EcosunXML is the root: a format
' version, settings that hold one currency, and a list of documents. Each document carries its
' partner, addresses, dates, totals in home and foreign currency, and a list of line items, and
' each item points to its catalog entry, card and warehouse. Derived document and item classes are
' registered with XmlInclude, so a list typed as the base class can hold them. EcosunXmlResult and
' EcosunXmlParametre carry the counters, messages and options of import and export runs.
Imports System.Xml
Imports System.Xml.Serialization
Imports ObneDor.Fw.Data

''' <summary>
''' Every type is nested in this module, so any file that imports the module can use the class names
''' without a prefix.
''' </summary>
Public Module EcosunXmlStruktury

#Region "Vonkajsiae Struktury pre vymenu dat"


#Region "EkosunXML"
    ''' <summary>
    ''' This is the root object of one exchange file. The initializers mean a freshly created root
    ''' never has a null Nastavenia or Doklady, so documents can be added to it straight away.
    ''' </summary>
    Public Class EcosunXML
        ''' <summary>
        ''' This is a plain integer written with the data. Nothing in these types reads or checks
        ''' it.
        ''' </summary>
        Public Property VerziaEcosunXml As Integer
        Public Property Nastavenia As EcosunXmlNastavenia = New EcosunXmlNastavenia
        Public Property Doklady As List(Of XmlDoklad) = New List(Of XmlDoklad)
    End Class

    Public Class EcosunXmlNastavenia
        ''' <summary>
        ''' This is the only setting the root carries. It is a full XmlMena with its Oid, code and
        ''' name, not just a code.
        ''' </summary>
        Public Property VlastnaMena As XmlMena
    End Class

    ''' <summary>
    ''' An instance of this is attached to every document, catalog entry and card. Each of those
    ''' initializes it, so Rok is present and 0 unless set.
    ''' </summary>
    Public Class EcosunXmlMetadata
        Public Property Rok As Integer
    End Class


#End Region


#Region "Doklady"


    ''' <summary>
    ''' XmlSerializer only accepts a derived object in a place typed XmlDoklad if the derived type
    ''' is listed here. Such an object is written with an xsi:type attribute naming its class. All
    ''' seven derived document classes in this module are listed. A new subclass must be added here,
    ''' or serializing a list that contains it fails.
    ''' </summary>
    <XmlInclude(GetType(XmlDokladFS))>
    <XmlInclude(GetType(XmlDokladPEVE))>
    <XmlInclude(GetType(XmlDokladVE))>
    <XmlInclude(GetType(XmlDokladPE))>
    <XmlInclude(GetType(XmlDokladOPF))>
    <XmlInclude(GetType(XmlDokladODPFV))>
    <XmlInclude(GetType(XmlDokladOVPFD))>
    Public Class XmlDoklad
        Public Property Metadata As EcosunXmlMetadata = New EcosunXmlMetadata

        ''' <summary>
        ''' This Guid identifies the document. It defaults to Guid.Empty when never assigned, and
        ''' that value is still written out.
        ''' </summary>
        Public Property Oid As Guid

        Public Property Tpoh As eTpoh
        Public Property TypDokladu As String
        Public Property DphVypocet As eDphVypocet

        Public Property Organizacia As XmlOrganizacia

        ''' <summary>
        ''' These addresses sit on the document itself, separate from the FakturacnaAdresa and
        ''' PostovaAdresa inside Organizacia. A document can therefore carry addresses that differ
        ''' from the partner record.
        ''' </summary>
        Public Property FakturacnaAdresa As XmlAdresa
        Public Property AdresaDorucenia As XmlAdresa
        Public Property VlastnaOrganizacia As XmlOrganizacia

        ''' <summary>
        ''' Kurz is stored next to the currency it belongs to. The Cm-prefixed amounts further down
        ''' form the parallel set of totals that goes with this currency and rate.
        ''' </summary>
        Public Property Mena As XmlMena
        Public Property Kurz As Decimal

        ''' <summary>
        ''' All three dates are non-nullable Date values. An unset one is serialized as the minimum
        ''' date rather than being left out.
        ''' </summary>
        Public Property DatumV As Date
        Public Property Datum As Date
        Public Property DatumDanPln As Date

        Public Property BankovyUcet As XmlBankovyUcet
        Public Property BankovyUcetVlastny As XmlBankovyUcet
        Public Property Popis As String

        Public Property FormaUhrady As eFormaUhrady

        Public Property HS As XmlHS

        Public Property Dobropis As Boolean

        Public Property Doprava As XmlDoprava
        Public Property PacketaVydajneMiesto As String

        Public Property ZadatVelicinyManualne As Boolean
        Public Property Objem As Decimal
        Public Property Hmotnost As Decimal
        Public Property Plocha As Decimal

        ''' <summary>
        ''' This wrapper makes the note appear in the XML as a CDATA section in an element named
        ''' Poznamka. Text containing &lt; or &amp; is then written without escaping. The getter
        ''' builds a throwaway XmlDocument only as a factory for the CDATA node. The setter copies
        ''' the node's Data back into Poznamka and maps a missing node to Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Poznamka")>
        Public Property PoznamkaCData As XmlCDataSection
            Get
                Dim xmlDoc As XmlDocument = New XmlDocument()
                Return xmlDoc.CreateCDataSection(Me.Poznamka)
            End Get
            Set(ByVal value As XmlCDataSection)
                Me.Poznamka = If(value Is Nothing, Nothing, value.Data)
            End Set
        End Property
        ''' <summary>
        ''' This property is excluded from serialization so the note is not written a second time
        ''' alongside the CDATA element. Code should read and write this property, not the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore>
        Public Property Poznamka As String

        ''' <summary>
        ''' This follows the same CDATA pattern as the note. The element is named TextSpodny, not
        ''' after the wrapper property, so renaming the wrapper leaves the XML unchanged, while
        ''' changing the attribute text changes the file format.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("TextSpodny")>
        Public Property SpodnyTextCData As XmlCDataSection
            Get
                Dim xmlDoc As XmlDocument = New XmlDocument()
                Return xmlDoc.CreateCDataSection(Me.TextSpodny)
            End Get
            Set(ByVal value As XmlCDataSection)
                Me.TextSpodny = If(value Is Nothing, Nothing, value.Data)
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore>
        Public Property TextSpodny As String
        ''' <summary>
        ''' This is the same CDATA pattern again, written under the element name TextVrchny.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("TextVrchny")>
        Public Property VrchnyTextCData As XmlCDataSection
            Get
                Dim xmlDoc As XmlDocument = New XmlDocument()
                Return xmlDoc.CreateCDataSection(Me.TextVrchny)
            End Get
            Set(ByVal value As XmlCDataSection)
                Me.TextVrchny = If(value Is Nothing, Nothing, value.Data)
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore>
        Public Property TextVrchny As String

        ''' <summary>
        ''' The totals come in three families: Celkom, Zaklad and Dph. Each is split into Zakladna,
        ''' Znizena and Korekcia parts, and Zaklad also has a Nulova part. Nothing here keeps the
        ''' parts summed to the total; whoever fills the object must do that.
        ''' </summary>
        Public Property Celkom As Decimal
        Public Property CelkomZakladna As Decimal
        Public Property CelkomZnizena As Decimal
        Public Property CelkomKorekcia As Decimal

        Public Property Zaklad As Decimal
        Public Property ZakladZakladna As Decimal
        Public Property ZakladZnizena As Decimal
        Public Property ZakladNulova As Decimal
        Public Property ZakladKorekcia As Double

        Public Property Dph As Decimal
        Public Property DphZakladna As Decimal
        Public Property DphZnizena As Decimal
        Public Property DphKorekcia As Decimal

        ''' <summary>
        ''' The rounding amount is kept in both currencies, matching the home and Cm totals.
        ''' </summary>
        Public Property Zaokruhlenie As Decimal
        Public Property CmZaokruhlenie As Decimal

        ''' <summary>
        ''' These flags describe how the foreign-currency amounts were entered. The Cm amounts below
        ''' mirror the home totals, except that there is no Cm counterpart for ZakladKorekcia or
        ''' DphKorekcia.
        ''' </summary>
        Public Property ZadavatVCudzejMene As Boolean
        Public Property ZadavatVCudzejMenePF As Boolean
        Public Property CudziaMena As Boolean
        Public Property CmCelkom As Decimal
        Public Property CmCelkomZakladna As Decimal
        Public Property CmCelkomZnizena As Decimal
        Public Property CmCelkomKorekcia As Decimal
        Public Property CmZaklad As Decimal
        Public Property CmZakladZakladna As Decimal
        Public Property CmZakladZnizena As Decimal
        Public Property CmZakladNulova As Decimal
        Public Property CmDph As Decimal
        Public Property CmDphZakladna As Decimal
        Public Property CmDphZnizena As Decimal

        ''' <summary>
        ''' Thanks to the XmlInclude list on XmlPol, this list can hold XmlPolFS and XmlPolOPF
        ''' objects as well as plain items. It is created empty, so a document with no lines
        ''' serializes with an empty Polozky element.
        ''' </summary>
        Public Property Polozky As List(Of XmlPol) = New List(Of XmlPol)
    End Class

    ''' <summary>
    ''' This is the base of the chain XmlDoklad, XmlDokladFS, XmlDokladPEVE and then XmlDokladPE or
    ''' XmlDokladVE. The numbers, flags and due date here therefore also appear on every PE and VE
    ''' document.
    ''' </summary>
    Public Class XmlDokladFS
        Inherits XmlDoklad
        Public Property FA As Boolean
        Public Property DL As Boolean
        Public Property CisloFa As Long
        Public Property Cislo As Long
        Public Property DatumSplatnosti As Date
    End Class

    ''' <summary>
    ''' This adds the fields shared by PE and VE. It does not hold ZbernaFA; each of the two
    ''' subclasses declares that property separately.
    ''' </summary>
    Public Class XmlDokladPEVE
        Inherits XmlDokladFS
        Public Property DatumP As Date
        Public Property VS As String
        Public Property CisloKV As String
        Public Property TypZbernehoDokladu As eTypZbernyDoklad
    End Class

    ''' <summary>
    ''' This type has the same shape as XmlDokladVE. Only the class name, written in xsi:type, tells
    ''' the two apart in the XML.
    ''' </summary>
    Public Class XmlDokladPE
        Inherits XmlDokladPEVE

        Public Property ZbernaFA As XmlDokladZbernaFA
    End Class

    Public Class XmlDokladVE
        Inherits XmlDokladPEVE

        Public Property ZbernaFA As XmlDokladZbernaFA
    End Class

    ''' <summary>
    ''' This points to another document by Oid and variable symbol only, rather than embedding it.
    ''' That keeps a document from containing a copy of another document.
    ''' </summary>
    Public Class XmlDokladZbernaFA
        Public Property Oid As Guid
        Public Property ZbernaFaVS As String
    End Class

    ''' <summary>
    ''' This reference carries nothing but the Oid. It is used by XmlPol.ZbernyDL.
    ''' </summary>
    Public Class XmlDokladZbernyDL
        Public Property Oid As Guid
    End Class

    ''' <summary>
    ''' This derives directly from XmlDoklad, not from XmlDokladFS. Fields such as DatumSplatnosti
    ''' and CisloKV are therefore declared here a second time and are independent of the FS ones.
    ''' </summary>
    Public Class XmlDokladOPF
        Inherits XmlDoklad
        Public Property VS As String
        Public Property CisloPovodnejOBJ As String

        Public Property CisloDobropisu As Long

        ''' <summary>
        ''' This uses an enum declared inside tDokladOPF, so these XML types depend on that data
        ''' class.
        ''' </summary>
        Public Property StavOBJ As tDokladOPF.eStavObjednavky

        ''' <summary>
        ''' The advance is stored as a percentage and as amounts in both currencies. Nothing here
        ''' derives one from another; for example, ZalohaPercento 20 with Celkom 100 does not fill
        ''' Zaloha with 20.
        ''' </summary>
        Public Property ZalohaPercento As Decimal
        Public Property Zaloha As Decimal
        Public Property CmZaloha As Decimal

        ''' <summary>
        ''' This links to a related document by Guid alone. It is Guid.Empty when no link was set.
        ''' </summary>
        Public Property ProtiDokladOid As Guid

        Public Property VS_OBJ As String
        Public Property Vybavena As String
        Public Property DatumExpedicie As Date

        ''' <summary>
        ''' These two flags sit next to separate CisloPF and CisloOBJ numbers. One document object
        ''' can carry both numbering series.
        ''' </summary>
        Public Property PF As Boolean
        Public Property OBJ As Boolean

        Public Property CisloPF As Long
        Public Property CisloOBJ As Long

        Public Property DatumUhrady As Date

        Public Property KS As String
        Public Property CisloKV As String
        Public Property ZdrojRok As String

        Public Property Preneseny As Boolean

        Public Property CisloCP As String

        Public Property ParcelID As String

        Public Property VybavenostVyroby As String

        Public Property DatumSplatnosti As Date
    End Class

    ''' <summary>
    ''' This adds only the StavOD status reference on top of the OPF fields.
    ''' </summary>
    Public Class XmlDokladODPFV
        Inherits XmlDokladOPF

        Public Property StavOD As XmlStavOD
    End Class
    ''' <summary>
    ''' This class has no members of its own. It exists so the xsi:type name can mark the document
    ''' kind while the data stays that of XmlDokladOPF.
    ''' </summary>
    Public Class XmlDokladOVPFD
        Inherits XmlDokladOPF

    End Class
#End Region


#Region "Polozky"
    ''' <summary>
    ''' This works like the document hierarchy: the two item subclasses must be listed here to be
    ''' accepted in Polozky, and any new item subclass needs an entry.
    ''' </summary>
    <XmlInclude(GetType(XmlPolFS))>
    <XmlInclude(GetType(XmlPolOPF))>
    Public Class XmlPol
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String
        Public Property MJ As XmlMJ
        Public Property DphSadzba As XmlSadzbaDph

        ''' <summary>
        ''' Issue and receipt quantities are each stored twice, plain and with an _mj suffix. Both
        ''' values are serialized as given.
        ''' </summary>
        Public Property Vydaj As Decimal
        Public Property Vydaj_mj As Decimal
        Public Property Prijem As Decimal
        Public Property Prijem_mj As Decimal

        ''' <summary>
        ''' The prices are kept without and with VAT, in the home currency and in the Cm currency.
        ''' Cena_mj has no foreign-currency counterpart.
        ''' </summary>
        Public Property CenaBezDPH As Decimal
        Public Property CenaDPH As Decimal
        Public Property Cena_mj As Decimal
        Public Property CmCenaBezDPH As Decimal
        Public Property CmCenaDPH As Decimal

        Public Property DphPlnenie As XmlDphPlnenie
        Public Property Koeficient As Boolean
        Public Property BezKrateniaZakladu As Boolean

        Public Property PomernyOdpocet As Decimal

        ''' <summary>
        ''' The item embeds full catalog, card and warehouse objects. XmlKarta, in turn, refers to
        ''' its catalog only by Guid.
        ''' </summary>
        Public Property Katalog As XmlKatalog
        Public Property Karta As XmlKarta
        Public Property Sklad As XmlSklad

        ''' <summary>
        ''' The line order is a Decimal rather than an integer, so values such as 1.5 can sit
        ''' between existing lines.
        ''' </summary>
        Public Property Poradie As Decimal

        Public Property TuzSamozdanenie As Boolean

        ''' <summary>
        ''' This is the same CDATA pattern as the document note. Because the element sits inside the
        ''' item element, it does not clash with the document's Poznamka.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Poznamka")>
        Public Property PoznamkaCData As XmlCDataSection
            Get
                Dim xmlDoc As XmlDocument = New XmlDocument()
                Return xmlDoc.CreateCDataSection(Me.Poznamka)
            End Get
            Set(ByVal value As XmlCDataSection)
                Me.Poznamka = If(value Is Nothing, Nothing, value.Data)
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore>
        Public Property Poznamka As String

        Public Property ZbernyDL As XmlDokladZbernyDL
    End Class

    ''' <summary>
    ''' This adds a Guid link to a collecting item and an enum saying what kind of collecting item
    ''' that is.
    ''' </summary>
    Public Class XmlPolFS
        Inherits XmlPol

        Public Property ZbernaPolozka As Guid
        Public Property TypZbernejPolozky As eTypZbernaPolozka
    End Class

    ''' <summary>
    ''' This holds delivery tracking: delivered amounts with corrections, opening balances and
    ''' figures from previous years. It also has its own HS reference, separate from the one on the
    ''' document.
    ''' </summary>
    Public Class XmlPolOPF
        Inherits XmlPol

        Public Property DatumExpedicie As Date
        Public Property DatumDodania As Date
        Public Property NerobitRezervaciuKontrahovane As Boolean
        Public Property ObalPolozka As Guid

        Public Property Dodane As Decimal
        Public Property Dodane_mj As Decimal
        Public Property DodaneKorekcia As Decimal
        Public Property DodaneKorekcia_mj As Decimal
        Public Property DodanePocStav_mj As Decimal
        Public Property DodanePocStav As Decimal
        Public Property Volne_mj As Decimal

        Public Property PocStavVyrobeneDokoncenychVP As Decimal
        Public Property MnozstvoNaVPDokoncenychPredosleRoky As Decimal
        Public Property DodaneKorekciaPredosleRoky As Decimal

        Public Property Tag2 As String
        Public Property Tag3 As String

        Public Property NeponukatNaVP As Decimal
        Public Property HS As XmlHS
    End Class
#End Region


#Region "Kniha"

    ''' <summary>
    ''' There are eight numbered price slots, 1 through 8, each with the same seven fields: prices
    ''' with and without VAT, their S variants, validity date, markup and price kind. Adding a slot
    ''' means adding all seven properties.
    ''' </summary>
    Public Class XmlKatalog
        Public Property Metadata As EcosunXmlMetadata = New EcosunXmlMetadata

        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String
        Public Property Nazov2 As String
        Public Property Nazov3 As String

        Public Property DphSadzba As XmlSadzbaDph
        Public Property MJ As XmlMJ

        Public Property Skupina As XmlKartaSkupina

        Public Property Charakter As eCharakterKarty

        Public Property ColnySadzobnik As XmlColnySadzobnik

        Public Property KatalogoveCislo As String

        ''' <summary>
        ''' The main supplier is wrapped in a relation object that embeds the whole XmlOrganizacia,
        ''' not just its Oid.
        ''' </summary>
        Public Property HlavnyDodavatel As XmlOrganizaciaRelacia
        Public Property CenaDph1 As Decimal
        Public Property CenaBezDph1 As Decimal
        Public Property CenaBezDph1S As Decimal
        Public Property CenaDph1S As Decimal
        Public Property PlatnostCeny1 As Date
        Public Property Prirazka1 As Decimal
        Public Property DruhCeny1 As eDruhCeny

        Public Property CenaDph2 As Decimal
        Public Property CenaBezDph2 As Decimal
        Public Property CenaBezDph2S As Decimal
        Public Property CenaDph2S As Decimal
        Public Property PlatnostCeny2 As Date
        Public Property Prirazka2 As Decimal
        Public Property DruhCeny2 As eDruhCeny

        Public Property CenaDph3 As Decimal
        Public Property CenaBezDph3 As Decimal
        Public Property CenaBezDph3S As Decimal
        Public Property CenaDph3S As Decimal
        Public Property PlatnostCeny3 As Date
        Public Property Prirazka3 As Decimal
        Public Property DruhCeny3 As eDruhCeny

        Public Property CenaDph4 As Decimal
        Public Property CenaBezDph4 As Decimal
        Public Property CenaBezDph4S As Decimal
        Public Property CenaDph4S As Decimal
        Public Property PlatnostCeny4 As Date
        Public Property Prirazka4 As Decimal
        Public Property DruhCeny4 As eDruhCeny

        Public Property CenaDph5 As Decimal
        Public Property CenaBezDph5 As Decimal
        Public Property CenaBezDph5S As Decimal
        Public Property CenaDph5S As Decimal
        Public Property PlatnostCeny5 As Date
        Public Property Prirazka5 As Decimal
        Public Property DruhCeny5 As eDruhCeny

        Public Property CenaDph6 As Decimal
        Public Property CenaBezDph6 As Decimal
        Public Property CenaBezDph6S As Decimal
        Public Property CenaDph6S As Decimal
        Public Property PlatnostCeny6 As Date
        Public Property Prirazka6 As Decimal
        Public Property DruhCeny6 As eDruhCeny

        Public Property CenaDph7 As Decimal
        Public Property CenaBezDph7 As Decimal
        Public Property CenaBezDph7S As Decimal
        Public Property CenaDph7S As Decimal
        Public Property PlatnostCeny7 As Date
        Public Property Prirazka7 As Decimal
        Public Property DruhCeny7 As eDruhCeny

        Public Property CenaDph8 As Decimal
        Public Property CenaBezDph8 As Decimal
        Public Property CenaBezDph8S As Decimal
        Public Property CenaDph8S As Decimal
        Public Property PlatnostCeny8 As Date
        Public Property Prirazka8 As Decimal
        Public Property DruhCeny8 As eDruhCeny
    End Class

    ''' <summary>
    ''' This repeats the catalog's eight price slots with a Neviazana suffix on every name. It
    ''' refers to its catalog entry by Guid instead of embedding it.
    ''' </summary>
    Public Class XmlKarta
        Public Property Metadata As EcosunXmlMetadata = New EcosunXmlMetadata

        Public Property Oid As Guid
        Public Property Katalog As Guid
        Public Property Typ As eTypKarty
        Public Property DphSadzba As XmlSadzbaDph

        Public Property Skupina As XmlKartaSkupina

        Public Property CenaDph1Neviazana As Decimal
        Public Property CenaBezDph1Neviazana As Decimal
        Public Property CenaBezDph1SNeviazana As Decimal
        Public Property CenaDph1SNeviazana As Decimal
        Public Property PlatnostCeny1Neviazana As Date
        Public Property Prirazka1Neviazana As Decimal
        Public Property DruhCeny1Neviazana As eDruhCeny

        Public Property CenaDph2Neviazana As Decimal
        Public Property CenaBezDph2Neviazana As Decimal
        Public Property CenaBezDph2SNeviazana As Decimal
        Public Property CenaDph2SNeviazana As Decimal
        Public Property PlatnostCeny2Neviazana As Date
        Public Property Prirazka2Neviazana As Decimal
        Public Property DruhCeny2Neviazana As eDruhCeny

        Public Property CenaDph3Neviazana As Decimal
        Public Property CenaBezDph3Neviazana As Decimal
        Public Property CenaBezDph3SNeviazana As Decimal
        Public Property CenaDph3SNeviazana As Decimal
        Public Property PlatnostCeny3Neviazana As Date
        Public Property Prirazka3Neviazana As Decimal
        Public Property DruhCeny3Neviazana As eDruhCeny

        Public Property CenaDph4Neviazana As Decimal
        Public Property CenaBezDph4Neviazana As Decimal
        Public Property CenaBezDph4SNeviazana As Decimal
        Public Property CenaDph4SNeviazana As Decimal
        Public Property PlatnostCeny4Neviazana As Date
        Public Property Prirazka4Neviazana As Decimal
        Public Property DruhCeny4Neviazana As eDruhCeny

        Public Property CenaDph5Neviazana As Decimal
        Public Property CenaBezDph5Neviazana As Decimal
        Public Property CenaBezDph5SNeviazana As Decimal
        Public Property CenaDph5SNeviazana As Decimal
        Public Property PlatnostCeny5Neviazana As Date
        Public Property Prirazka5Neviazana As Decimal
        Public Property DruhCeny5Neviazana As eDruhCeny

        Public Property CenaDph6Neviazana As Decimal
        Public Property CenaBezDph6Neviazana As Decimal
        Public Property CenaBezDph6SNeviazana As Decimal
        Public Property CenaDph6SNeviazana As Decimal
        Public Property PlatnostCeny6Neviazana As Date
        Public Property Prirazka6Neviazana As Decimal
        Public Property DruhCeny6Neviazana As eDruhCeny

        Public Property CenaDph7Neviazana As Decimal
        Public Property CenaBezDph7Neviazana As Decimal
        Public Property CenaBezDph7SNeviazana As Decimal
        Public Property CenaDph7SNeviazana As Decimal
        Public Property PlatnostCeny7Neviazana As Date
        Public Property Prirazka7Neviazana As Decimal
        Public Property DruhCeny7Neviazana As eDruhCeny

        Public Property CenaDph8Neviazana As Decimal
        Public Property CenaBezDph8Neviazana As Decimal
        Public Property CenaBezDph8SNeviazana As Decimal
        Public Property CenaDph8SNeviazana As Decimal
        Public Property PlatnostCeny8Neviazana As Date
        Public Property Prirazka8Neviazana As Decimal
        Public Property DruhCeny8Neviazana As eDruhCeny
    End Class

    ''' <summary>
    ''' Like the other small reference classes, this pairs an Oid with code and name. That lets the
    ''' receiving side match by either one.
    ''' </summary>
    Public Class XmlSklad
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String
        Public Property Neviazany As Boolean
    End Class

#End Region

#Region "Ciselniky"


    ''' <summary>
    ''' This is a tariff code entry. It carries two Boolean flags alongside the code.
    ''' </summary>
    Public Class XmlColnySadzobnik
        Public Property Oid As Guid
        Public Property Kod As String
        Public Property Komodita As Boolean
        Public Property BRILETOR As Boolean
    End Class

#End Region

#Region "ObecneDatove Struktury"

    ''' <summary>
    ''' The legal form is stored both as an enum and as free text. Both are serialized, and nothing
    ''' here keeps them consistent.
    ''' </summary>
    Public Class XmlOrganizacia
        Public Property Oid As Guid
        Public Property ICO As String
        Public Property DIC As String
        Public Property IdOrganizacie As String

        Public Property PravnySubjekt As EnumPravnySubjekt
        Public Property PravnySubjektString As String

        Public Property Nazov As String
        Public Property ICDPH As String

        Public Property Telefon As XmlKomunikacneCislo
        Public Property Mobil As XmlKomunikacneCislo
        Public Property Mail As XmlKomunikacneCislo

        Public Property FakturacnaAdresa As XmlAdresa
        Public Property PostovaAdresa As XmlAdresa

    End Class

    ''' <summary>
    ''' KatalogoveCislo and KatalogCislo are two separate strings. Both are written, and this class
    ''' does not relate them.
    ''' </summary>
    Public Class XmlOrganizaciaRelacia
        Public Property Oid As Guid
        Public Property Organizacia As XmlOrganizacia
        Public Property KatalogoveCislo As String

        Public Property KatalogCislo As String

    End Class

    Public Class XmlAdresa
        Public Property Oid As Guid
        Public Property Ulica As String
        Public Property PSC As String
        Public Property Mesto As String
        Public Property Stat As String
    End Class

    Public Class XmlKomunikacneCislo
        Public Property Oid As Guid
        Public Property Cislo As String
    End Class

    Public Class XmlHS
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Nazov As String
    End Class

    Public Class XmlMena
        Public Property Oid As Guid
        Public Property KodMeny As String
        Public Property Nazov As String
    End Class

    Public Class XmlBankovyUcet
        Public Property Oid As Guid
        Public Property IBAN As String
    End Class

    ''' <summary>
    ''' The VAT rate carries its Percento value next to the Oid. A receiver can therefore use the
    ''' rate even when the Oid is not known locally.
    ''' </summary>
    Public Class XmlSadzbaDph
        Public Property Oid As Guid
        Public Property Percento As Decimal
    End Class

    Public Class XmlDphPlnenie
        Public Property Oid As Guid
        Public Property Kod As String
    End Class

    Public Class XmlMJ
        Public Property Oid As Guid
        Public Property Kod As String
        Public Property Nazov As String
    End Class

    Public Class XmlKartaSkupina
        Public Property Oid As Guid
        Public Property Skupina As String
        Public Property Nazov As String
    End Class

    Public Class XmlStavOD
        Public Property Oid As Guid
        Public Property Popis As String
    End Class

    ''' <summary>
    ''' This carries the carrier as an enum plus a nested intrastat transport reference with its own
    ''' Oid, code and name.
    ''' </summary>
    Public Class XmlDoprava

        Public Property Oid As Guid
        Public Property Nazov As String

        Public Property Prepravca As ePrepravca

        Public Property DopravaIntrastat As XmlDopravaIntrastat
    End Class

    Public Class XmlDopravaIntrastat

        Public Property Oid As Guid
        Public Property Kod As String
        Public Property Nazov As String
    End Class

#End Region

#Region "Navratovy kod"


    ''' <summary>
    ''' These are the counters and messages of one run. The two lists are created empty, so callers
    ''' can append to them without checking for Nothing.
    ''' </summary>
    Public Class EcosunXmlResult

        Public Property PocetCelkom As Integer
        Public Property PocetOk As Integer

        Public Property Sprava As List(Of String) = New List(Of String)

        Public Property Export_ZoznamSuborovExport As List(Of String) = New List(Of String)
        Public Property PocetVyexportovanychDokladov As Integer
    End Class

#End Region

#Region "Nastavenia"


    ''' <summary>
    ''' These are the options for export and import. The two tuple lists use As New, so they start
    ''' empty rather than Nothing.
    ''' </summary>
    Public Class EcosunXmlParametre
        Public Property Export_Cesta As String
        Public Property Export_NeexportovatUzVyexportovane As Boolean
        Public Property Export_Doklad_DatumOd As Date
        Public Property Export_Doklad_DatumDo As Date
        Public Property Export_Doklad_CisloOd As Long
        Public Property Export_Doklad_CisloDo As Long

        ''' <summary>
        ''' Each entry pairs a module name with a file name, as named tuple fields.
        ''' </summary>
        Public Property Import_ZoznamSuborovImport As New List(Of (NazovModulu As String, NazovSuboru As String))
        Public Property Import_Doklad_ZalozitKarty As Boolean
        Public Property Import_Doklad_ZalozitSklady As Boolean

        Public Property Import_Doklad_PolNazovPodlaXml As Boolean

        ''' <summary>
        ''' This is the card to fall back on when an imported card is not found. It is Guid.Empty
        ''' unless set.
        ''' </summary>
        Public Property Import_Doklad_AkSaImportovanaKartaNenajdePouztTuto As Guid
        Public Property Import_Doklad_ImportDoSkladu As Guid

        ''' <summary>
        ''' There are four document-type strings, one for each of the cases named by their suffixes.
        ''' </summary>
        Public Property Import_Doklad_TypDokladuTuzemsko As String
        Public Property Import_Doklad_TypDokladuNoVatEU As String
        Public Property Import_Doklad_TypDokladuOneStopShopEU As String
        Public Property Import_Doklad_TypDokladuMimoEU As String

        Public Property Import_Doklad_CoVlozitDoDatumuPrijatia As eEcosunXmlImportDokladovDatumPrijmu

        ''' <summary>
        ''' Each entry pairs a System.Type with the list of Guids chosen for that type.
        ''' </summary>
        Public Property Import_Doklad_AktualneRespOznacene As New List(Of (Source As Type, ZoznamGuidov As List(Of Guid)))
    End Class

    ''' <summary>
    ''' These four Boolean flags describe the currency situation of an import. No logic in this
    ''' module reads them.
    ''' </summary>
    Public Class EcosunXmlMenaParametre

        Public Property JeImportOdberatelDodavatel As Boolean
        Public Property MamRovnakuDomacuMenuAkoPartner As Boolean
        Public Property PartnerVystavilDokladVoSvojejMene As Boolean

        Public Property OdberatelDodavatelImportAJehoDokladJeVCudzejMeneKtoraJeMojaDomaca As Boolean
    End Class

    ''' <summary>
    ''' The Description attributes supply the display text for each choice. The values follow
    ''' declaration order: Dnes is 0, VystavenieVXml is 1 and DodanieVXml is 2. A new
    ''' EcosunXmlParametre therefore starts with Dnes unless the property is set.
    ''' </summary>
    Public Enum eEcosunXmlImportDokladovDatumPrijmu
        <ComponentModel.Description("Dátum importu (dnešný)")>
        Dnes
        <ComponentModel.Description("Dátum vystavenia na doklade v XML")>
        VystavenieVXml
        <ComponentModel.Description("Dátum dodania na doklade v XML")>
        DodanieVXml
    End Enum


#End Region

#End Region
End Module
