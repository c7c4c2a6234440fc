' Stores program-wide settings as one persistent XPO object, grouped into CRM connection data, FOX
' folder paths, calendar options, e-mail sending options, audit-log archiving and module switches.
' Nearly every property works the same way: the getter returns a private backing field, and the
' setter passes that field by reference to SetPropertyValue. SetPropertyValue stores the new value
' and raises the change notification the XPO session uses to track unsaved edits. Attributes on
' each property supply its caption, description, column length and the Nekopirovat marker, and no
' setter validates its input. The one exception to plain storage is VfpEcoSunPocetRokovPrehladu,
' whose getter forces a minimum of 1.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

#Region "Crm"
    ''' <summary>
    ''' The caption comes from DXDisplayName, which looks the property's own name up in
    ''' EcoSunDataRes. The same name is repeated as the fallback text, whereas some later properties
    ''' pass a Slovak literal as fallback instead.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmXapiServer), NameOf(CrmXapiServer))>
    Public Property CrmXapiServer As String
        Get
            Return _crmXapiServer
        End Get
        Set
            ' SetPropertyValue compares the incoming value with the current field, so assigning
            ' the same string again leaves the object unmodified. The property name is passed
            ' through NameOf, which keeps the notification name in step if the property is
            ' renamed.
            SetPropertyValue(Of String)(NameOf(CrmXapiServer), _crmXapiServer, Value)
        End Set
    End Property

    ''' <summary>
    ''' The port is kept as a String, not a number, so whatever text is entered is stored as is,
    ''' with no parsing or range check in this class.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmXapiPort), NameOf(CrmXapiPort))>
    Public Property CrmXapiPort As String
        Get
            Return _crmXapiPort
        End Get
        Set
            ' Any string is accepted here, including text that is not a valid port number, such as
            ' letters, and a null or empty value.
            SetPropertyValue(Of String)(NameOf(CrmXapiPort), _crmXapiPort, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(CrmXapiUzivatel), NameOf(CrmXapiUzivatel))>
    Public Property CrmXapiUzivatel As String
        Get
            Return _crmXapiUzivatel
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmXapiUzivatel), _crmXapiUzivatel, Value)
        End Set
    End Property

    ''' <summary>
    ''' There is no Size attribute here, so the XPO column gets the default string length, and
    ''' longer values are limited by the database column.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(CrmXapiHeslo), NameOf(CrmXapiHeslo))>
    <Nekopirovat>
    Public Property CrmXapiHeslo As String
        Get
            Return _crmXapiHeslo
        End Get
        Set
            ' This setter has the same plain store-and-notify behaviour as the other CRM strings,
            ' with no check on length or content.
            SetPropertyValue(Of String)(NameOf(CrmXapiHeslo), _crmXapiHeslo, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmXapiHistoriaCesta), NameOf(CrmXapiHistoriaCesta))>
    <Nekopirovat>
    Public Property CrmXapiHistoriaCesta As String
        Get
            Return _crmXapiHistoriaCesta
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmXapiHistoriaCesta), _crmXapiHistoriaCesta, Value)
        End Set
    End Property

    ''' <summary>
    ''' This Boolean is stored independently of the server, port and user settings, and setting it
    ''' does not require or change any of them.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(CrmXapiReverznyRezim), NameOf(CrmXapiReverznyRezim))>
    Public Property CrmXapiReverznyRezim As Boolean
        Get
            Return _crmXapiReverznyRezim
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(CrmXapiReverznyRezim), _crmXapiReverznyRezim, Value)
        End Set
    End Property

    ''' <summary>
    ''' Declared as Long, so the stored number is 64-bit. The setter accepts any value, including
    ''' one lower than the current one, because nothing here checks that the number only grows.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(CrmXapiCisloPoslednehoImportu), NameOf(CrmXapiCisloPoslednehoImportu))>
    <Nekopirovat>
    Public Property CrmXapiCisloPoslednehoImportu As Long
        Get
            Return _crmXapiCisloPoslednehoImportu
        End Get
        Set
            ' Only a value that differs from the stored number marks the object modified, so
            ' writing back the same import number changes nothing.
            SetPropertyValue(Of Long)(NameOf(CrmXapiCisloPoslednehoImportu), _crmXapiCisloPoslednehoImportu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the CRM properties above it, this caption passes a literal Slovak fallback text as
    ''' its last argument, used alongside the resource lookup by property name.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmXapiLog), "Xapi logovanie")>
    <Nekopirovat>
    Public Property CrmXapiLog As Boolean
        Get
            Return _crmXapiLog
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(CrmXapiLog), _crmXapiLog, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(250) widens this column beyond the default string length, so a path of up to 250
    ''' characters fits. The two folder paths in the next region have no such attribute.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmXapiVisualRecorderCesta), "Cesta k aplikácii VisualRecorder")>
    <Size(250)>
    <Nekopirovat>
    Public Property CrmXapiVisualRecorderCesta As String
        Get
            Return _crmXapiVisualRecorderCesta
        End Get
        Set
            ' Path text is stored verbatim; nothing here checks that the file or folder exists or
            ' trims surrounding spaces.
            SetPropertyValue(Of String)(NameOf(CrmXapiVisualRecorderCesta), _crmXapiVisualRecorderCesta, Value)
        End Set
    End Property

    ''' <summary>
    ''' The four Daktela properties that follow are plain strings without a Size attribute, so each
    ''' uses the default column length and takes any text with no format check.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmDaktelaNazovInstancie), "Daktela názov inštancie")>
    Public Property CrmDaktelaNazovInstancie As String
        Get
            Return _crmDaktelaNazovInstancie
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmDaktelaNazovInstancie), _crmDaktelaNazovInstancie, Value)
        End Set
    End Property

    ''' <summary>
    ''' The token is stored as ordinary text; unlike the Microsoft 365 values further down, it
    ''' carries neither Size(-1) nor Nekopirovat.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmDaktelaAccessToken), "Daktela access token")>
    Public Property CrmDaktelaAccessToken As String
        Get
            Return _crmDaktelaAccessToken
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmDaktelaAccessToken), _crmDaktelaAccessToken, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmDaktelaMeno), "Daktela meno")>
    Public Property CrmDaktelaMeno As String
        Get
            Return _crmDaktelaMeno
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmDaktelaMeno), _crmDaktelaMeno, Value)
        End Set
    End Property

    ''' <summary>
    ''' This property carries no Nekopirovat attribute, unlike CrmXapiHeslo in the same region.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(CrmDaktelaHeslo), "Daktela heslo")>
    Public Property CrmDaktelaHeslo As String
        Get
            Return _crmDaktelaHeslo
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CrmDaktelaHeslo), _crmDaktelaHeslo, Value)
        End Set
    End Property

#End Region

#Region "FOX Zenrilio a Vlastník zariadení"
    ''' <summary>
    ''' ZenrilioAdresar and VfpEcoSunAdresar have no Size attribute, so each folder path is
    ''' limited to the 100-character default.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(ZenrilioAdresar), NameOf(ZenrilioAdresar))>
    <Nekopirovat>
    Public Property ZenrilioAdresar As String
        Get
            Return _ZenrilioAdresar
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(ZenrilioAdresar), _ZenrilioAdresar, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VfpEcoSunAdresar), NameOf(VfpEcoSunAdresar))>
    <Nekopirovat>
    Public Property VfpEcoSunAdresar As String
        Get
            Return _vfpEcoSunAdresar
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(VfpEcoSunAdresar), _vfpEcoSunAdresar, Value)
        End Set
    End Property

    ''' <summary>
    ''' This Boolean flag is stored on its own; nothing in this class ties it to the two folder
    ''' paths above.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VfpEcoSunAktualizovatDodod), NameOf(VfpEcoSunAktualizovatDodod))>
    Public Property VfpEcoSunAktualizovatDodod As Boolean
        Get
            Return _vfpEcoSunAktualizovatDodod
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VfpEcoSunAktualizovatDodod), _vfpEcoSunAktualizovatDodod, Value)
        End Set
    End Property

    ''' <summary>
    ''' This value is the only one in the class whose getter changes what is read back; see the
    ''' clamp below.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VfpEcoSunPocetRokovPrehladu), NameOf(VfpEcoSunPocetRokovPrehladu))>
    Public Property VfpEcoSunPocetRokovPrehladu As Integer
        Get
            ' Any stored value below 1 is raised to 1 on read. For example, 0 or -3 both read back
            ' as 1, while 5 stays 5. The write goes to the field directly rather than through
            ' SetPropertyValue, so the clamp raises no change notification and does not by itself
            ' mark the object modified.
            If _vfpEcoSunPocetRokovPrehladu < 1 Then _vfpEcoSunPocetRokovPrehladu = 1
            Return _vfpEcoSunPocetRokovPrehladu
        End Get
        Set
            ' The setter does not clamp, so 0 or a negative number can be assigned and stays in
            ' the field until the next read of the property replaces it with 1.
            SetPropertyValue(Of Integer)(NameOf(VfpEcoSunPocetRokovPrehladu), _vfpEcoSunPocetRokovPrehladu, Value)
        End Set
    End Property
#End Region

#Region "Kalendár"
    ''' <summary>
    ''' This Integer has no range check, so zero or a negative day count is stored exactly as
    ''' assigned.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(UpozornovatDni), NameOf(UpozornovatDni))>
    Public Property UpozornovatDni As Integer
        Get
            Return _upozornovatDni
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(UpozornovatDni), _upozornovatDni, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(KalendarFarbaPodlaUzivatela), NameOf(KalendarFarbaPodlaUzivatela))>
    Public Property KalendarFarbaPodlaUzivatela As Boolean
        Get
            Return _kalendarFarbaPodlaUzivatela
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(KalendarFarbaPodlaUzivatela), _kalendarFarbaPodlaUzivatela, Value)
        End Set
    End Property

    ''' <summary>
    ''' This property takes an eKalendarFarbaPodla enum value and has no DXDisplayName attribute, so
    ''' no resource caption is attached to it here. Any value of the enum's underlying type can be
    ''' stored, even one that is not a named member.
    ''' </summary>
    Public Property KalendarFarbaPodla As eKalendarFarbaPodla
        Get
            Return _KalendarFarbaPodla
        End Get
        Set
            SetPropertyValue(Of eKalendarFarbaPodla)(NameOf(KalendarFarbaPodla), _KalendarFarbaPodla, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(KalendarVlastneLabely), NameOf(KalendarVlastneLabely))>
    Public Property KalendarVlastneLabely As Boolean
        Get
            Return _kalendarVlastneLabely
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(KalendarVlastneLabely), _kalendarVlastneLabely, Value)
        End Set
    End Property

    ''' <summary>
    ''' Like KalendarIkonyUloh and UlohaNefiltrovatZariadenia below, this flag has no display
    ''' attribute and is a bare stored Boolean.
    ''' </summary>
    Public Property KalendarZobrazovatAktivitu As Boolean
        Get
            Return _kalendarZobrazovatAktivitu
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(KalendarZobrazovatAktivitu), _kalendarZobrazovatAktivitu, Value)
        End Set
    End Property

    Public Property KalendarIkonyUloh As Boolean
        Get
            Return _kalendarIkonyUloh
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(KalendarIkonyUloh), _kalendarIkonyUloh, Value)
        End Set
    End Property

    Public Property UlohaNefiltrovatZariadenia As Boolean
        Get
            Return _ulohaNefiltrovatZariadenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(UlohaNefiltrovatZariadenia), _ulohaNefiltrovatZariadenia, Value)
        End Set
    End Property
#End Region

#Region "E-maily"
    ''' <summary>
    ''' The SMTP settings in this region are independent fields, and nothing here checks that
    ''' server, port, user and sender are filled in together.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpServer), NameOf(WebMailySmtpServer))>
    <Nekopirovat>
    Public Property WebMailySmtpServer As String
        Get
            Return _webmailySmtpServer
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpServer), _webmailySmtpServer, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike CrmXapiPort, this port is an Integer, so non-numeric text cannot be stored. Zero or
    ''' out-of-range numbers are still accepted, because there is no range check.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpPort), NameOf(WebMailySmtpPort))>
    Public Property WebMailySmtpPort As Integer
        Get
            Return _webmailySmtpPort
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(WebMailySmtpPort), _webmailySmtpPort, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpUzivatel), NameOf(WebMailySmtpUzivatel))>
    <Nekopirovat>
    Public Property WebMailySmtpUzivatel As String
        Get
            Return _webmailySmtpUzivatel
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpUzivatel), _webmailySmtpUzivatel, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpHeslo), NameOf(WebMailySmtpHeslo))>
    <Nekopirovat>
    Public Property WebMailySmtpHeslo As String
        Get
            Return _webmailySmtpHeslo
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpHeslo), _webmailySmtpHeslo, Value)
        End Set
    End Property

    ''' <summary>
    ''' The SSL flag is stored separately from the port number, and choosing one does not adjust the
    ''' other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpZapnutSSL), NameOf(WebMailySmtpZapnutSSL))>
    Public Property WebMailySmtpZapnutSSL As Boolean
        Get
            Return _webmailySmtpZapnutSSL
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailySmtpZapnutSSL), _webmailySmtpZapnutSSL, Value)
        End Set
    End Property

    ''' <summary>
    ''' This is another attribute-free Boolean with the same store-and-notify setter as the
    ''' captioned ones.
    ''' </summary>
    Public Property WebMailySmtpNoAlternateView As Boolean
        Get
            Return _webMailySmtpNoAlternateView
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailySmtpNoAlternateView), _webMailySmtpNoAlternateView, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpOdosielatelMeno), NameOf(WebMailySmtpOdosielatelMeno))>
    <Nekopirovat>
    Public Property WebMailySmtpOdosielatelMeno As String
        Get
            Return _webmailySmtpOdosielatelMeno
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpOdosielatelMeno), _webmailySmtpOdosielatelMeno, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpOdosielatelAdresa), NameOf(WebMailySmtpOdosielatelAdresa))>
    <Nekopirovat>
    Public Property WebMailySmtpOdosielatelAdresa As String
        Get
            Return _webmailySmtpOdosielatelAdresa
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpOdosielatelAdresa), _webmailySmtpOdosielatelAdresa, Value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and WebmailySkrytaAdresa are stored separately. Turning the flag on does not
    ''' require the address to be filled, and clearing the address does not reset the flag.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebmailyPouziSkrytuAdresu), "Použi skrytú adresu")>
    <Nekopirovat>
    Public Property WebmailyPouziSkrytuAdresu As Boolean
        Get
            Return _webmailyPouziSkrytuAdresu
        End Get
        Set
            ' Visual Basic identifiers are case-insensitive, so the lowercase value here is the
            ' setter's implicit Value parameter.
            SetPropertyValue(Of Boolean)(NameOf(WebmailyPouziSkrytuAdresu), _webmailyPouziSkrytuAdresu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebmailySkrytaAdresa), "Skrytá adresa")>
    <Nekopirovat>
    Public Property WebmailySkrytaAdresa As String
        Get
            Return _webmailySkrytaAdresa
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebmailySkrytaAdresa), _webmailySkrytaAdresa, value)
        End Set
    End Property

    ''' <summary>
    ''' The IP is kept as free text, and no address format is checked when it is set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpVerejnaIP), NameOf(WebMailySmtpVerejnaIP))>
    <Nekopirovat>
    Public Property WebMailySmtpVerejnaIP As String
        Get
            Return _webMailySmtpVerejnaIP
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailySmtpVerejnaIP), _webMailySmtpVerejnaIP, Value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Boolean; it is stored with no link to the other SMTP fields.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySmtpSynchronne), NameOf(WebMailySmtpSynchronne))>
    Public Property WebMailySmtpSynchronne As Boolean
        Get
            Return _webmailySmtpSynchronne
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailySmtpSynchronne), _webmailySmtpSynchronne, Value)
        End Set
    End Property

    ''' <summary>
    ''' The saving flag and WebMailyAdresar below are stored independently, so the flag can be on
    ''' while the folder is empty, or the other way round.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailyUlozit), "Ukladanie emailov")>
    Public Property WebMailyUlozit As Boolean
        Get
            Return _webMailyUlozit
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailyUlozit), _webMailyUlozit, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailyAdresar), "Adresár pre ukladanie emailov")>
    Public Property WebMailyAdresar As String
        Get
            Return _webMailyAdresar
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailyAdresar), _webMailyAdresar, Value)
        End Set
    End Property

    ''' <summary>
    ''' This Integer selector has no range check or enum type, so any number is stored, and the
    ''' meaning of each value rests with the code that reads it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailySposob), NameOf(WebMailySposob))>
    Public Property WebMailySposob As Integer
        Get
            Return _webmailySposob
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(WebMailySposob), _webmailySposob, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(WebMailyZobrazitPredOdoslanim), NameOf(WebMailyZobrazitPredOdoslanim))>
    Public Property WebMailyZobrazitPredOdoslanim As Boolean
        Get
            Return _WebmailyZobrazitPredOdoslanim
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailyZobrazitPredOdoslanim), _WebmailyZobrazitPredOdoslanim, Value)
        End Set
    End Property

    ''' <summary>
    ''' This flag has no caption attribute and is stored like the other Booleans.
    ''' </summary>
    Public Property WebNovyEmailOutlookom As Boolean
        Get
            Return _WebnovyEmailOutlookom
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebNovyEmailOutlookom), _WebnovyEmailOutlookom, Value)
        End Set
    End Property

    ''' <summary>
    ''' This pairs with WebMailyHistoriaAdresar the same way WebMailyUlozit pairs with
    ''' WebMailyAdresar: two separate fields that are not checked against each other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailyUlozitDoHistorie), "Uožiť e-maily do histórie")>
    Public Property WebMailyUlozitDoHistorie As Boolean
        Get
            Return _webMailyUlozitDoHistorie
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(WebMailyUlozitDoHistorie), _webMailyUlozitDoHistorie, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(WebMailyHistoriaAdresar), "Adresár pre ukladanie histórie emailov")>
    Public Property WebMailyHistoriaAdresar As String
        Get
            Return _webMailyHistoriaAdresar
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(WebMailyHistoriaAdresar), _webMailyHistoriaAdresar, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(MailyNahraditPodpis), "Pri emailoch cez šablónu nahradiť podpis")>
    Public Property MailyNahraditPodpis As Boolean
        Get
            ' The backing field is named _mailyahraditPodpis, so the NameOf text passed to
            ' SetPropertyValue and the field name differ. Both must be kept as they are when
            ' editing.
            Return _mailyahraditPodpis
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(MailyNahraditPodpis), _mailyahraditPodpis, Value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the MailyPodpisZOutlooku text below are stored separately, and setting the
    ''' flag does not fill or clear the stored signature.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(MailyPodpisPotiahnutZOutlooku), "Podpis potiahnuť z Outlooku")>
    Public Property MailyPodpisPotiahnutZOutlooku As Boolean
        Get
            Return _mailyPodpisPotiahnutZOutlooku
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(MailyPodpisPotiahnutZOutlooku), _mailyPodpisPotiahnutZOutlooku, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) is the XPO value for an unlimited-length column, so a long HTML or text signature
    ''' is not cut to the default string length.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(MailyPodpisZOutlooku), "Podpis z Outlooku")>
    Public Property MailyPodpisZOutlooku As String
        Get
            Return _mailyPodpisZOutlooku
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(MailyPodpisZOutlooku), _mailyPodpisZOutlooku, Value)
        End Set
    End Property

    ''' <summary>
    ''' The custom signature also uses an unlimited column. It is kept in a separate field from the
    ''' signature taken from Outlook, so both can hold text at once.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), NameOf(EcoSunDataRes), NameOf(MailyPodpis), "Vlastný Podpis")>
    Public Property MailyPodpis As String
        Get
            Return _mailyPodpis
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(MailyPodpis), _mailyPodpis, Value)
        End Set
    End Property

    ''' <summary>
    ''' The token uses an unlimited column, so a long token string fits without being cut.
    ''' </summary>
    <Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(GoogleMailToken), NameOf(GoogleMailToken))>
    Public Property GoogleMailToken As String
        Get
            Return _GoogleMailToken
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(GoogleMailToken), _GoogleMailToken, Value)
        End Set
    End Property

    ''' <summary>
    ''' The Microsoft 365 values here and below are four separate unlimited-length strings with
    ''' Nekopirovat, and nothing checks that they are set together.
    ''' </summary>
    <Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(Microsoft365TenantId), NameOf(Microsoft365TenantId))>
    Public Property Microsoft365TenantId As String
        Get
            Return _Microsoft365TenantId
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Microsoft365TenantId), _Microsoft365TenantId, Value)
        End Set
    End Property

    <Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(Microsoft365ClientSecret), NameOf(Microsoft365ClientSecret))>
    Public Property Microsoft365ClientSecret As String
        Get
            Return _Microsoft365ClientSecret
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Microsoft365ClientSecret), _Microsoft365ClientSecret, Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter stores into _Microsoft365ClientId under the notification name
    ''' Microsoft365ClientId, independent of the secret stored just above.
    ''' </summary>
    <Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(Microsoft365ClientSecret), NameOf(Microsoft365ClientId))>
    Public Property Microsoft365ClientId As String
        Get
            Return _Microsoft365ClientId
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Microsoft365ClientId), _Microsoft365ClientId, Value)
        End Set
    End Property

    <Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(Microsoft365SenderEmail), NameOf(Microsoft365SenderEmail))>
    Public Property Microsoft365SenderEmail As String
        Get
            Return _Microsoft365SenderEmail
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Microsoft365SenderEmail), _Microsoft365SenderEmail, Value)
        End Set
    End Property

#End Region

#Region "Audit Log"
    ''' <summary>
    ''' The explicit Set(value As Boolean) parameter behaves the same as the implicit Value used in
    ''' the other setters.
    ''' </summary>
    Public Property ArchivovatAuditLogAutomaticky As Boolean
        Get
            Return _ArchivovatAuditLogAutomaticky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ArchivovatAuditLogAutomaticky), _ArchivovatAuditLogAutomaticky, value)
        End Set
    End Property

    ''' <summary>
    ''' The day count accepts any Integer, including zero or a negative number, because no range
    ''' check is done here.
    ''' </summary>
    Public Property ArchivovatAuditLogDni As Integer
        Get
            Return _ArchivovatAuditLogDni
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(ArchivovatAuditLogDni), _ArchivovatAuditLogDni, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a reference to a persistent tUzivatel object rather than a scalar. Under XPO the
    ''' assigned user is expected to belong to the same session as this settings object, and Nothing
    ''' clears the reference.
    ''' </summary>
    Public Property ArchivovatAuditLogUzivatel As ObneDor.Fw.Data.tUzivatel
        Get
            Return _ArchivovatAuditLogUzivatel
        End Get
        Set(value As ObneDor.Fw.Data.tUzivatel)
            ' SetPropertyValue compares references, so assigning the same user object again does
            ' not mark the settings modified.
            SetPropertyValue(Of ObneDor.Fw.Data.tUzivatel)(NameOf(ArchivovatAuditLogUzivatel), _ArchivovatAuditLogUzivatel, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' These Integer mode settings sit outside any region and take any number without a check; the
    ''' meaning of each number depends on the code that reads it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(SposobEvidencie), "Spôsob evidencie zariadení")>
    Public Property SposobEvidencie As Integer
        Get
            Return _sposobEvidencie
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(SposobEvidencie), _sposobEvidencie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(SposobVykonavaniaPrehliadok), "Spôsob vykonávania prehliadok")>
    Public Property SposobVykonavaniaPrehliadok As Integer
        Get
            Return _sposobVykonavaniaPrehliadok
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(SposobVykonavaniaPrehliadok), _sposobVykonavaniaPrehliadok, value)
        End Set
    End Property

    ''' <summary>
    ''' Description from System.ComponentModel gives fixed, unlocalized text, unlike the
    ''' DXLocalizedDescription attributes on the properties that follow.
    ''' </summary>
    <Description("Nový vzhľad formulárov zariadení a prehliadok VTZ")>
    Public Property NovyVzhladVTZ As Boolean
        Get
            Return _novyVzhladVTZ
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(NovyVzhladVTZ), _novyVzhladVTZ, value)
        End Set
    End Property

    <Description("")>
    Public Property TypVzhladuVTZ As Integer
        Get
            Return _typVzhladuVTZ
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(TypVzhladuVTZ), _typVzhladuVTZ, value)
        End Set
    End Property

    ''' <summary>
    ''' NameOf(EcoSunDataRes.…) makes the compiler confirm that the resource member exists, so
    ''' renaming or removing that resource entry breaks the build instead of failing silently. The
    ''' last argument is the literal fallback text.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes.NastaveniaOpistNastaveniaEcoSunGlobalNovyVyberSablon), NameOf(EcoSunDataRes), "Nový výber šablón do revíznych správ")>
    Public Property NovyVyberSablon As Boolean
        Get
            Return _novyVyberSablon
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(NovyVyberSablon), _novyVyberSablon, value)
        End Set
    End Property

    ''' <summary>
    ''' The description key and the Slovak fallback text are checked the same way as for
    ''' NovyVyberSablon. The flag itself is a plain stored Boolean.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes.NastaveniaOpistNastaveniaEcoSunGlobalRevSpravy2020), NameOf(EcoSunDataRes), "Zjednodušený spôsob vytvárania revíznych správ (šablóny)")>
    Public Property RevSpravy2020 As Boolean
        Get
            Return _revSpravy2020
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(RevSpravy2020), _revSpravy2020, value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes.NastaveniaOpistNastaveniaEcoSunGlobalStareSkoleniaOsvedcenia), NameOf(EcoSunDataRes), "Použiť VTZ školenia a osvedčeia")>
    Public Property StareSkoleniaOsvedcenia As Boolean
        Get
            Return _stareSkoleniaOsvedcenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(StareSkoleniaOsvedcenia), _stareSkoleniaOsvedcenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Each VtzModuly flag is a separate Boolean, and enabling or disabling one does not affect the
    ''' others.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyDraha), NameOf(VtzModulyDraha))>
    Public Property VtzModulyDraha As Boolean
        Get
            Return _VtzModulyDraha
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyDraha), _VtzModulyDraha, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyElektrickeZariadenia), NameOf(VtzModulyElektrickeZariadenia))>
    Public Property VtzModulyElektrickeZariadenia As Boolean
        Get
            Return _VtzModulyElektrickeZariadenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyElektrickeZariadenia), _VtzModulyElektrickeZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' This module switch follows the same pattern as the ones around it, with the caption looked
    ''' up by the property's own name.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyPHP), NameOf(VtzModulyPHP))>
    Public Property VtzModulyPHP As Boolean
        Get
            Return _VtzModulyPHP
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyPHP), _VtzModulyPHP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyPlynoveZariadenia), NameOf(VtzModulyPlynoveZariadenia))>
    Public Property VtzModulyPlynoveZariadenia As Boolean
        Get
            Return _VtzModulyPlynoveZariadenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyPlynoveZariadenia), _VtzModulyPlynoveZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyTlakoveZariadenia), NameOf(VtzModulyTlakoveZariadenia))>
    Public Property VtzModulyTlakoveZariadenia As Boolean
        Get
            Return _VtzModulyTlakoveZariadenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyTlakoveZariadenia), _VtzModulyTlakoveZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the last VtzModuly switch with a DXDisplayName caption; the two after it carry no
    ''' display attribute.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), NameOf(EcoSunDataRes), NameOf(VtzModulyZdvihacieZariadenia), NameOf(VtzModulyZdvihacieZariadenia))>
    Public Property VtzModulyZdvihacieZariadenia As Boolean
        Get
            Return _VtzModulyZdvihacieZariadenia
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyZdvihacieZariadenia), _VtzModulyZdvihacieZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag has no caption attribute but persists and notifies the same way as the captioned
    ''' module switches.
    ''' </summary>
    Public Property VtzModulyPoziarneUzavery As Boolean
        Get
            Return _VtzModulyPoziarneUzavery
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyPoziarneUzavery), _VtzModulyPoziarneUzavery, value)
        End Set
    End Property


    ''' <summary>
    ''' This is another module switch without a caption attribute, stored independently of every
    ''' other VtzModuly flag.
    ''' </summary>
    Public Property VtzModulyPoziarneNadrze As Boolean
        Get
            Return _VtzModulyPoziarneNadrze
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(VtzModulyPoziarneNadrze), _VtzModulyPoziarneNadrze, value)
        End Set
    End Property



End Class
