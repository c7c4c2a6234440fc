' Defines the persistent global settings object for the application as a DevExpress XPO class. It
' covers automatic e-invoice sending and demo credentials, API and carrier connection data, Czech
' pricing coefficients, test mail and printer defaults, and credit-limit rules. It also covers
' stock-card notifications, PDF signing and mailing options, attachment names, invoice record
' selection and the Nmvs-prefixed credentials. Every property follows one pattern: the getter
' returns a private backing field, and the setter passes that field by reference to
' SetPropertyValue with the property's own name. XPO then stores the new value, marks the object
' modified and raises the change notification that bound editors and saving rely on. No property
' validates ranges, formats or emptiness, so any such rule belongs to the code that reads these
' settings.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun


    ''' <summary>
    ''' Chooses whether automatically sent e-invoices also carry the document's attachments. In
    ''' DXDisplayName the arguments are the owning type, the resource set, the resource key and the
    ''' fallback caption shown when no translation is found.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielaniePrilohyDokladu", "Automatické odosielanie eFaktúr - vložiť prílohy dokladu")>
    Public Property eFakturaAutoOdosielaniePrilohyDokladu As Boolean
        Get
            Return Me._eFakturaAutoOdosielaniePrilohyDokladu
        End Get
        Set(value As Boolean)
            ' SetPropertyValue receives the backing field by reference and assigns it itself.
            ' Assigning the field directly would skip change tracking, so the edit would not be
            ' saved. NameOf keeps the reported name in step with the property if it is ever
            ' renamed.
            SetPropertyValue(NameOf(eFakturaAutoOdosielaniePrilohyDokladu), Me._eFakturaAutoOdosielaniePrilohyDokladu, value)
        End Set
    End Property


    ''' <summary>
    ''' Chooses whether automatically sent e-invoices include the card number; like the other flags
    ''' here it defaults to False until set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielanieCisloKarty", "Automatické odosielanie eFaktúr - vložiť číslo karty")>
    Public Property eFakturaAutoOdosielanieCisloKarty As Boolean
        Get
            Return Me._eFakturaAutoOdosielanieCisloKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(eFakturaAutoOdosielanieCisloKarty), Me._eFakturaAutoOdosielanieCisloKarty, value)
        End Set
    End Property


    ''' <summary>
    ''' Run time for automatic e-invoice sending, stored as a full Date. An object that never had it
    ''' set holds Date.MinValue, so readers should treat that as not configured rather than as
    ''' midnight.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielanieCas", "Automatické odosielanie eFaktúr - čas spustenia")>
    Public Property eFakturaAutoOdosielanieCas As Date
        Get
            Return Me._eFakturaAutoOdosielanieCas
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(eFakturaAutoOdosielanieCas), Me._eFakturaAutoOdosielanieCas, value)
        End Set
    End Property


    ''' <summary>
    ''' Switches e-invoicing to demo mode; the demo client ID and secret below only make sense
    ''' together with this flag.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaDemo", "eFaktúra demo")>
    Public Property eFakturaDemo As Boolean
        Get
            Return Me._eFakturaDemo
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(eFakturaDemo), Me._eFakturaDemo, value)
        End Set
    End Property


    ''' <summary>
    ''' Narrows the demo registration to sending only, per its caption; it is meaningful only when
    ''' eFakturaDemo is set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaDemoIbaOdosielanie", "Demo registrácia iba na odosielanie")>
    Public Property eFakturaDemoIbaOdosielanie As Boolean
        Get
            Return Me._eFakturaDemoIbaOdosielanie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(eFakturaDemoIbaOdosielanie), Me._eFakturaDemoIbaOdosielanie, value)
        End Set
    End Property


    ''' <summary>
    ''' Demo account name, persisted as a plain string column. It has no Size attribute, so XPO's
    ''' default string length applies.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaDemoClientID", "eFaktúra Demo účet meno")>
    Public Property eFakturaDemoClientID As String
        Get
            Return Me._eFakturaDemoClientID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(eFakturaDemoClientID), Me._eFakturaDemoClientID, value)
        End Set
    End Property


    ''' <summary>
    ''' Demo account password, stored and returned exactly as entered. The setter does no
    ''' transformation before SetPropertyValue.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaDemoClientSecret", "eFaktúra Demo účet heslo")>
    Public Property eFakturaDemoClientSecret As String
        Get
            Return Me._eFakturaDemoClientSecret
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(eFakturaDemoClientSecret), Me._eFakturaDemoClientSecret, value)
        End Set
    End Property


    ''' <summary>
    ''' API connection string, limited to 100 characters by Size. DXLocalizedDescription takes the
    ''' resource key before the resource set, the reverse of DXDisplayName's order, so keep that
    ''' order when adding similar attributes.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ApiPripojenie", "Pripojenie na API"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalApiPripojenie", "EcoSunDataRes", "IP adresa"),
     Size(100)>
    Public Property ApiPripojenie As String
        Get
            Return Me._apiPripojenie
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(ApiPripojenie), Me._apiPripojenie, value)
        End Set
    End Property


    ''' <summary>
    ''' Last catalogue synchronisation time over the API. Date.MinValue means no synchronisation has
    ''' been recorded on this object.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalApiPoslednaSynchronizaciaKatalogu", "ApiPoslednaSynchronizaciaKatalogu")>
    Public Property ApiPoslednaSynchronizaciaKatalogu As Date
        Get
            Return Me._apiPoslednaSynchronizaciaKatalogu
        End Get
        Set(value As Date)
            Me.SetPropertyValue(NameOf(ApiPoslednaSynchronizaciaKatalogu), Me._apiPoslednaSynchronizaciaKatalogu, value)
        End Set
    End Property


    ''' <summary>
    ''' Password for the carrier API connection, capped at 100 characters by the column size.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PacketaHeslo", "Heslo"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPacketaHeslo", "EcoSunDataRes", "Napojenie na Packeta API - Heslo"),
     Size(100)>
    Public Property PacketaHeslo As String
        Get
            Return Me._packetaHeslo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PacketaHeslo), Me._packetaHeslo, value)
        End Set
    End Property


    ''' <summary>
    ''' Carrier ID for the carrier API, held as an unsigned integer, so negative values cannot be
    ''' assigned and zero is the default.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalPacketaDopravcaId", "Dopravca ID"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPacketaDopravcaId", "EcoSunDataRes", "Napojenie na Packeta API - Dopravca ID"),
     Size(100)>
    Public Property PacketaDopravcaId As UInteger
        Get
            Return Me._packetaDopravcaId
        End Get
        Set(value As UInteger)
            SetPropertyValue(NameOf(PacketaDopravcaId), Me._packetaDopravcaId, value)
        End Set
    End Property


    ''' <summary>
    ''' Lower amount limit on order item values that may be processed for the chosen organisation.
    ''' It is a Decimal, so it keeps exact currency amounts without floating-point rounding.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "LimitObjednavok", "Limit objednávok"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalLimitObjednavok", "EcoSunDataRes", "Spodný limit sumy - hodnoty položiek na objednávkach, ktoré je možné vybaviť pre vybranú organizáciu.")>
    Public Property LimitObjednavok As Decimal
        Get
            Return Me._limitObjednavok
        End Get
        Set(value As Decimal)
            Me.SetPropertyValue(NameOf(LimitObjednavok), Me._limitObjednavok, value)
        End Set
    End Property


    ''' <summary>
    ''' Price multiplier for the Czech price calculation; the description reads 1.1 as +10%, so a
    ''' base of 100 becomes 110. Zero is the default and would give zero prices if applied
    ''' unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KoeficientCZ", "Koeficient CZ"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKoeficientCZ", "EcoSunDataRes", "Koeficient pre výpočet ceny pre Pelvino CZ – aktuálne 1,1 = +10% ")>
    Public Property KoeficientCZ As Decimal
        Get
            Return Me._koeficientCZ
        End Get
        Set(value As Decimal)
            Me.SetPropertyValue(NameOf(KoeficientCZ), Me._koeficientCZ, value)
        End Set
    End Property


    ''' <summary>
    ''' Exchange rate CZ/EUR used to convert selling prices 6, 7 and 8. Because it is a Decimal, the
    ''' stored rate keeps its exact entered digits.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KurzCZ", "Kurz CZ"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKurzCZ", "EcoSunDataRes", "Kurz CZ/EUR pre prepočet predajných cien 6,7,8")>
    Public Property KurzCZ As Decimal
        Get
            Return Me._kurzCZ
        End Get
        Set(value As Decimal)
            Me.SetPropertyValue(NameOf(KurzCZ), Me._kurzCZ, value)
        End Set
    End Property


    ''' <summary>
    ''' Minimum margin in percent; a price list with any item below this value is highlighted in
    ''' colour, per the description.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastavMinMarzu", "Minimálna marža v %"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNastavMinMarzu", "EcoSunDataRes", "Ak niektorá z položiek v cenníku klesne pod túto hodnotu, bude príslušný cenník farebne zvýraznený.")>
    Public Property NastavMinMarzu As Decimal
        Get
            Return Me._nastavMinMarzu
        End Get
        Set(value As Decimal)
            Me.SetPropertyValue(NameOf(NastavMinMarzu), Me._nastavMinMarzu, value)
        End Set
    End Property


    ''' <summary>
    ''' Test address for sending invoices; how it is used depends on PouzitTestovaciMail.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TestovaciMail", "Testovací mail"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTestovaciMail", "EcoSunDataRes", "Testovací email pre odosielanie faktúr.")>
    Public Property TestovaciMail As String
        Get
            Return Me._testovaciMail
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(TestovaciMail), Me._testovaciMail, value)
        End Set
    End Property


    ''' <summary>
    ''' When True, all mails go to TestovaciMail instead of their recipients; when False, the test
    ''' address only receives a copy, per the description.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PouzitTestovaciMail", "Použiť testovací email"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPouzitTestovaciMail", "EcoSunDataRes", "Použiť testovací email pre odosielanie všetkých mailov, inak pôjde len do kópie.")>
    Public Property PouzitTestovaciMail As Boolean
        Get
            Return Me._pouzitTestovaciMail
        End Get
        Set(value As Boolean)
            Me.SetPropertyValue(NameOf(PouzitTestovaciMail), Me._pouzitTestovaciMail, value)
        End Set
    End Property


    ''' <summary>
    ''' Company identification number for the Czech entity, kept as a string so leading zeros
    ''' survive.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IcoPelvinoCZ", "IČO Pelvino CZ")>
    Public Property IcoPelvinoCZ As String
        Get
            Return Me._icoPelvinoCZ
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(IcoPelvinoCZ), Me._icoPelvinoCZ, value)
        End Set
    End Property

    ''' <summary>
    ''' Name of the default printer; it is matched by name as text, so it must match the installed
    ''' printer's name exactly.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Tlaciaren", "Tlačiareň"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTlaciaren", "EcoSunDataRes", "Názov predvolenej tlačiarne")>
    Public Property Tlaciaren As String
        Get
            Return Me._Tlaciaren
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(Tlaciaren), Me._Tlaciaren, value)
        End Set
    End Property

    ''' <summary>
    ''' Name of the default printer for invoices, separate from the general Tlaciaren setting.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TlaciarenFV", "Tlačiareň pre FV"),
 DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalTlaciarenFV", "EcoSunDataRes", "Názov predvolenej tlačiarne pre faktúry")>
    Public Property TlaciarenFV As String
        Get
            Return Me._TlaciarenFV
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(TlaciarenFV), Me._TlaciarenFV, value)
        End Set
    End Property

    ''' <summary>
    ''' Name of the FTP connection used for delivery-note export. It uses the plain ComponentModel
    ''' Description rather than a localized one, so its text is not translated.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PripojenieFTP", "Pripojenie FTP"),
     Description("Názov FTP pripojenia pre export DL")>
    Public Property PripojenieFTP As String
        Get
            Return Me._pripojenieFTP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PripojenieFTP), Me._pripojenieFTP, value)
        End Set
    End Property

    ''' <summary>
    ''' Credit restriction mode applied to invoices. This and the following properties share the
    ''' Kredit group tag so they appear together.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KreditObmedzenieFA", "Kredit obmedzenie FA"),
    GroupField("Kredit")>
    Public Property KreditObmedzenieFA As eKreditObmedzenie
        Get
            Return Me._kreditObmedzenieFA
        End Get
        Set(value As eKreditObmedzenie)
            SetPropertyValue(NameOf(KreditObmedzenieFA), Me._kreditObmedzenieFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Credit restriction mode applied to orders, set independently of the invoice mode above.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KreditObmedzenieOBJ", "Kredit obmedzenie OBJ"),
    GroupField("Kredit")>
    Public Property KreditObmedzenieOBJ As eKreditObmedzenie
        Get
            Return Me._KreditObmedzenieOBJ
        End Get
        Set(value As eKreditObmedzenie)
            SetPropertyValue(NameOf(KreditObmedzenieOBJ), Me._KreditObmedzenieOBJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Credit amount for the credit checks. ShowInGrid marks it for display as a grid cell.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Kredit", "Kredit"),
    GroupField("Kredit")>
    Public Property Kredit As Decimal
        Get
            Return Me._kredit
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Kredit), Me._kredit, value)
        End Set
    End Property

    ''' <summary>
    ''' Number of days by which payment may be overdue, as an Integer; nothing stops negative
    ''' values.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrekrocenyODni", "Prekročený o dni"),
    GroupField("Kredit")>
    Public Property PrekrocenyODni As Integer
        Get
            Return Me._prekrocenyODni
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PrekrocenyODni), Me._prekrocenyODni, value)
        End Set
    End Property

    ''' <summary>
    ''' When True, the sum of unprocessed orders is added in the credit evaluation, per its caption.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PripocitatNevybaveneObj", "Pripočítať sumu nevybavených objednávok"),
    GroupField("Kredit")>
    Public Property PripocitatNevybaveneObj As Boolean
        Get
            Return Me._pripocitatNevybaveneObj
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PripocitatNevybaveneObj), Me._pripocitatNevybaveneObj, value)
        End Set
    End Property

    ''' <summary>
    ''' How unsettled advance payments are treated in the credit evaluation, chosen from its own
    ''' enumeration.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KreditNevysporiadaneZalohy", "Nevysporiadané úhrady (úhrady PFV)"),
    GroupField("Kredit")>
    Public Property KreditNevysporiadaneZalohy As eKreditObmedzenieNevysporiadaneZalohy
        Get
            Return Me._kreditNevysporiadaneZalohy
        End Get
        Set(value As eKreditObmedzenieNevysporiadaneZalohy)
            SetPropertyValue(NameOf(KreditNevysporiadaneZalohy), Me._kreditNevysporiadaneZalohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Amount by which credit is exceeded, shown as a grid cell in the Kredit group.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PrekrocenyKredit", "Prekročený kredit"),
    GroupField("Kredit")>
    Public Property PrekrocenyKredit As Decimal
        Get
            Return Me._prekrocenyKredit
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrekrocenyKredit), Me._prekrocenyKredit, value)
        End Set
    End Property

    ''' <summary>
    ''' Flag with no display attributes, so its caption falls back to whatever the UI derives from
    ''' the property name.
    ''' </summary>
    Public Property RozpocitatOnNaObaly As Boolean
        Get
            Return Me._rozpocitatOnNaObaly
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(RozpocitatOnNaObaly), Me._rozpocitatOnNaObaly, value)
        End Set
    End Property

    ''' <summary>
    ''' Flag without a localized caption, persisted and tracked the same way as the attributed
    ''' properties.
    ''' </summary>
    Public Property ZmenaPredajnychCienPoZadaniON As Boolean
        Get
            Return Me._zmenaPredajnychCienPoZadaniON
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZmenaPredajnychCienPoZadaniON), Me._zmenaPredajnychCienPoZadaniON, value)
        End Set
    End Property

    ''' <summary>
    ''' Flag without display attributes; defaults to False like every other Boolean here.
    ''' </summary>
    Public Property OznacitSkladKartuX As Boolean
        Get
            Return Me._oznacitSkladKartuX
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OznacitSkladKartuX), Me._oznacitSkladKartuX, value)
        End Set
    End Property

    ''' <summary>
    ''' Turns notifications on the stock card on or off; the template and recipient list below
    ''' supply what is sent.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NotifikaciaSkladovaKarta", "Notifikácia na skladovej karte")>
    Public Property NotifikaciaSkladovaKarta As Boolean
        Get
            Return Me._notifikaciaSkladovaKarta
        End Get
        Set(value As Boolean)
            Me.SetPropertyValue(NameOf(NotifikaciaSkladovaKarta), Me._notifikaciaSkladovaKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to the mail template object used for notifications. It is Nothing until assigned,
    ''' and SetPropertyValue tracks replacement of the reference like any other value.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SablonaNotifikacie", "Sablóna notifikácie")>
    Public Property SablonaNotifikacie As tSablonaMail
        Get
            Return Me._sablonaNotifikacie
        End Get
        Set(value As tSablonaMail)
            Me.SetPropertyValue(NameOf(SablonaNotifikacie), Me._sablonaNotifikacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Template name for notification emails, kept as text alongside the SablonaNotifikacie
    ''' reference; the two are not synchronised by this class.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SablonaNotifikacieNazov", "Názov šablóny pre emaily")>
    Public Property SablonaNotifikacieNazov As String
        Get
            Return Me._sablonaNotifikacieNazov
        End Get
        Set(value As String)
            Me.SetPropertyValue(NameOf(SablonaNotifikacieNazov), Me._sablonaNotifikacieNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Notification recipients in one string separated by semicolons, for example two addresses
    ''' joined as a;b. The property itself does not split or check them.
    ''' </summary>
    <ShowInGrid(InGrid.Cell),
    DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MailyPreNotifikacie", "Emailové adresy pre notifikácie"),
    DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalMailyPreNotifikacie", "EcoSunDataRes", "Viac adries oddeľte bodkočiarkou ;")>
    Public Property MailyPreNotifikacie As String
        Get
            ' The getter and setter use the backing field without Me, which behaves identically to
            ' the other properties.
            Return _mailyPreNotifikacie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MailyPreNotifikacie), _mailyPreNotifikacie, value)
        End Set
    End Property

    ''' <summary>
    ''' After use, delete the unsigned PDF. It belongs to the Disig group together with the other
    ''' signing options.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DisigOdstranitNepodpisane", "Odstraňovať nepodpísané"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDisigOdstranitNepodpisane", "EcoSunDataRes", "Po použití odstrániť nepodpísané PDF"),
    GroupField("Disig")>
    Public Property DisigOdstranitNepodpisane As Boolean
        Get
            Return Me._disigOdstranitNepodpisane
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DisigOdstranitNepodpisane), Me._disigOdstranitNepodpisane, value)
        End Set
    End Property

    ''' <summary>
    ''' After use, delete the signed PDF; it is independent of the unsigned-file option above, so
    ''' both, one or neither may be set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DisigOdstranitPodpisane", "Odstraňovať podpísané"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDisigOdstranitPodpisane", "EcoSunDataRes", "Po použití odstrániť podpísané PDF"),
    GroupField("Disig")>
    Public Property DisigOdstranitPodpisane As Boolean
        Get
            Return Me._disigOdstranitPodpisane
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DisigOdstranitPodpisane), Me._disigOdstranitPodpisane, value)
        End Set
    End Property

    ''' <summary>
    ''' Own address that receives the summary of signing and sending new invoice emails, up to 255
    ''' characters.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DisigMailPreSumar", "Email pre sumár"),
 DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDisigMailPreSumar", "EcoSunDataRes", "Vlastná email adresa pre zhrnutie o priebehu podpisovania a odosielania emailov nových faktúr"),
 Size(255),
GroupField("Disig")>
    Public Property DisigMailPreSumar As String
        Get
            Return Me._disigMailPreSumar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DisigMailPreSumar), Me._disigMailPreSumar, value)
        End Set
    End Property

    ''' <summary>
    ''' Own address placed in copy of mails sent to customers, up to 255 characters.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DisigMailPreSkrytuKopiu", "Email pre skrytú kópiu"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalDisigMailPreSkrytuKopiu", "EcoSunDataRes", "Vlastná email adresa, ktorá bude v kópii mailov odoslaných zákazníkom"),
     Size(255),
    GroupField("Disig")>
    Public Property DisigMailPreSkrytuKopiu As String
        Get
            Return Me._disigMailPreSkrytuKopiu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DisigMailPreSkrytuKopiu), Me._disigMailPreSkrytuKopiu, value)
        End Set
    End Property

    ''' <summary>
    ''' Enables duplicate catalogue number checks. A number may not repeat on one card, and
    ''' different cards may not share a number. The property has no Disig group despite its
    ''' position.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KontrolovatDuplicituKatCisel", "Kontrolovať duplicitu katalógových čísel"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalKontrolovatDuplicituKatCisel", "EcoSunDataRes", "Kontrolovať duplicitu katalógových čísel. Znamená to, že na jednej karte nesmie byť duplicita katalógového čísla a tiež na rôznych kartách nesmú byť rovnaké katalógové čísla.")>
    Public Property KontrolovatDuplicituKatCisel As Boolean
        Get
            Return Me._kontrolovatDuplicituKatCisel
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KontrolovatDuplicituKatCisel), Me._kontrolovatDuplicituKatCisel, value)
        End Set
    End Property

    ''' <summary>
    ''' Email template name used for the Disig mailing, separate from SablonaNotifikacieNazov
    ''' although both share the same fallback caption.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "DisigSablonaMailuNazov", "Názov šablóny pre emaily"),
    GroupField("Disig")>
    Public Property DisigSablonaMailuNazov As String
        Get
            Return Me._disigSablonaMailuNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DisigSablonaMailuNazov), Me._disigSablonaMailuNazov, value)
        End Set
    End Property


    ''' <summary>
    ''' Path or name of general attachment 1, up to 255 characters. The getter reads the field
    ''' without Me, which behaves the same.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Priloha1", "Všeobecná príloha 1"),
     Size(255)>
    Public Property Priloha1 As String
        Get
            Return _priloha1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Priloha1), Me._priloha1, value)
        End Set
    End Property


    ''' <summary>
    ''' General attachment 2, stored like Priloha1 with the same 255-character limit.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Priloha2", "Všeobecná príloha 2"),
     Size(255)>
    Public Property Priloha2 As String
        Get
            Return _priloha2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Priloha2), Me._priloha2, value)
        End Set
    End Property


    ''' <summary>
    ''' General attachment 3, the last of the three fixed attachment slots.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Priloha3", "Všeobecná príloha 3"),
     Size(255)>
    Public Property Priloha3 As String
        Get
            Return _priloha3
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Priloha3), Me._priloha3, value)
        End Set
    End Property


    ''' <summary>
    ''' Attachment name prefixes searched on invoices' attachment tab, separated by semicolons with
    ''' spaces kept. For example, "A; B" yields prefixes "A" and " B", so the second matches only
    ''' names starting with a space.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VlastnePrilohy", "Názvy vlastných príloh"),
     Size(255),
      DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalVlastnePrilohy", "EcoSunDataRes", "Názvy príloh k emailom pre zákazníkov. Hladané v záložke ""prílohy"" na faktúrach. Názov prílohy musí začínať na tu zadaný text. Pre možnosť použitia viac prefixov použite na ich oddelenie bodkočiarku ; (medzery sa neignorujú)")>
    Public Property VlastnePrilohy As String
        Get
            Return Me._vlastnePrilohy
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VlastnePrilohy), Me._vlastnePrilohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Day offset selecting which issue date's invoices are taken: 1 is tomorrow, 0 today, -1
    ''' yesterday. For example, -2 selects invoices issued the day before yesterday.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PocetDniPosunutie", "Faktúry vystavené za deň/počet dní posunutie"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPocetDniPosunutie", "EcoSunDataRes", "Legenda: 1=zajtra; 0=dnes; -1=včera; -2=predvčerom; ...")>
    Public Property PocetDniPosunutie As Integer
        Get
            Return Me._pocetDniPosunutie
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetDniPosunutie), Me._pocetDniPosunutie, value)
        End Set
    End Property

    ''' <summary>
    ''' Number of leading records to skip from those found. With 10 records and a value of 3,
    ''' processing continues with the last 7.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PreskocPrvychX", "Preskoč prvých X"),
     DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPreskocPrvychX", "EcoSunDataRes", "Z nájdených záznamov preskočí prvých X a pokračuje len so zvyškom")>
    Public Property PreskocPrvychX As Integer
        Get
            Return Me._preskocPrvychX
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PreskocPrvychX), Me._preskocPrvychX, value)
        End Set
    End Property

    ''' <summary>
    ''' Login ID sent in the Nmvs request header, stored as entered with the default string length.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NmvsHeaderLoginID", "NMVS Header Login ID"),
     Description("NMVS Header Login ID")>
    Public Property NmvsHeaderLoginID As String
        Get
            Return Me._nmvsHeaderLoginID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NmvsHeaderLoginID), Me._nmvsHeaderLoginID, value)
        End Set
    End Property

    ''' <summary>
    ''' User ID for the Nmvs request header, a sibling of the login ID above.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NmvsHeaderUserID", "NMVS Header User ID"),
     Description("NMVS Header User ID")>
    Public Property NmvsHeaderUserID As String
        Get
            Return Me._nmvsHeaderUserID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NmvsHeaderUserID), Me._nmvsHeaderUserID, value)
        End Set
    End Property

    ''' <summary>
    ''' Password for the Nmvs request header, persisted as a plain string like the other credentials
    ''' here.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NmvsHeaderPassword", "NMVS Header Password"),
     Description("NMVS Header Password")>
    Public Property NmvsHeaderPassword As String
        Get
            Return Me._nmvsHeaderPassword
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NmvsHeaderPassword), Me._nmvsHeaderPassword, value)
        End Set
    End Property

    ''' <summary>
    ''' File path to the Nmvs certificate, allowed up to 250 characters by Size; the property does
    ''' not check that the file exists.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NmvsCertificateFilePath", "NMVS Certificate File Path"),
     Description("NMVS Certificate File Path"),
     Size(250)>
    Public Property NmvsCertificateFilePath As String
        Get
            Return Me._nmvsCertificateFilePath
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NmvsCertificateFilePath), Me._nmvsCertificateFilePath, value)
        End Set
    End Property

    ''' <summary>
    ''' Password for the private key of the certificate at NmvsCertificateFilePath, stored and
    ''' returned unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NmvsPrivateKeyPassword", "NMVS Private Key Password"),
     Description("NMVS Private Key Password")>
    Public Property NmvsPrivateKeyPassword As String
        Get
            Return Me._nmvsPrivateKeyPassword
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NmvsPrivateKeyPassword), Me._nmvsPrivateKeyPassword, value)
        End Set
    End Property
End Class
