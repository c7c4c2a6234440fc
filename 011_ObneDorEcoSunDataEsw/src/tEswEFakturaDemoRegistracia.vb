' Holds, as one persistent XPO record, a single demo access registration: customer identity,
' requested service scope, the integrator step reached, issued client credentials, and bookkeeping
' for webhook checks, activation, client creation, notification and a time-limited lock. Every
' setter goes through SetPropertyValue, so XPO tracks each change and saves it with the session's
' unit of work. Properties marked Browsable(False) are hidden from property-bound UI, and Size
' attributes set the column length for the strings that carry them. LogString is empty for every
' record.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tEswEFakturaDemoRegistracia
  Inherits XPObjectObneDor

  ''' <summary>
  ''' Steps are numbered in tens, and 1021 and 1051 sit directly after 1020 and 1050 as check steps
  ''' for those stages. XPO stores enum values as their integers, so renumbering a member changes
  ''' the meaning of rows already saved. The DescriptionAttribute texts are the user-facing labels.
  ''' </summary>
  Public Enum eEswEFakturaDemoRegistraciaStav
    <DescriptionAttribute("Prijatá žiadosť – automatické spracovanie")> IntegratorPrijata = 1000
    <DescriptionAttribute("Odosiela sa testovací webhook")> IntegratorOdosielaWebhook = 1010
    <DescriptionAttribute("Čaká na participanta")> IntegratorCakaNaParticipanta = 1020
    <DescriptionAttribute("Overte doručenie webhooku")> IntegratorKontrolaWebhooku = 1021
    <DescriptionAttribute("Vyžiadanie aktivácie")> IntegratorAktivuje = 1030
    <DescriptionAttribute("Čaká na aktívnu službu LHosting")> IntegratorCakaNaAktivaciu = 1040
    <DescriptionAttribute("Vytvára sa zákaznícky OAuth klient")> IntegratorVytvaraKlienta = 1050
    <DescriptionAttribute("Overte výsledok vydania poverení")> IntegratorKontrolaKlienta = 1051
    <DescriptionAttribute("Obnovuje sa zákaznícky secret")> IntegratorObnovujeSecret = 1060
    <DescriptionAttribute("Overuje sa priamy prístup")> IntegratorOverujePoverenia = 1090
    <DescriptionAttribute("Demo prístup pripravený – čaká na odoslanie notifikácie")> IntegratorPripravene = 1100
    ''' <summary>
    ''' 1150 is the highest value and follows 1100, the ready state waiting for notification.
    ''' </summary>
    <DescriptionAttribute("Demo registrácia vybavená – notifikácia odoslaná")> IntegratorVybavena = 1150
  End Enum

  ''' <summary>
  ''' Backing fields for the persistent properties below; each is read directly by its getter and
  ''' written only through SetPropertyValue.
  ''' </summary>
  Private _zakaznikNazov As String
  Private _zakaznikDIC As String
  Private _zakaznikFeedbackMail As String
  Private _stav As eEswEFakturaDemoRegistraciaStav
  Private _deaktivovany As Boolean
  Private _migrovanyInemuPostarovi As Boolean
  Private _sprava As String
  Private _clientID As String
  Private _clientSecret As String
  Private _ibaOdosielanie As Boolean
  Private _zEcoSunOnline As Boolean
  Private _dataEnvironmentId As String
  Private _integratorId As String
  Private _odtlacokRegistracnehoKluca As String
  ''' <summary>
  ''' Nullable timestamps are Nothing until a value is assigned; the setters do not convert or check
  ''' the DateTime kind.
  ''' </summary>
  Private _vytvoreneUtc As Nullable(Of DateTime)
  Private _zmenaUtc As Nullable(Of DateTime)
  Private _fazaOdUtc As Nullable(Of DateTime)
  Private _participantId As String
  Private _aktivaciaId As String
  Private _aktivaciaKey As String
  Private _aktivaciaPotvrdena As Boolean
  Private _sietOverena As Boolean
  Private _webhookHttpStatus As Integer
  Private _webhookPrijimacStatus As Integer
  Private _clientName As String
  Private _clientKey As String
  Private _clientPokus As Integer
  Private _obnovaPovolena As Boolean
  Private _obnovuPovolil As String
  Private _notifikacia As String
  Private _poslednaChyba As String
  Private _obnedorNotifikaciaHash As String
  Private _obnedorNotifikaciaUtc As Nullable(Of DateTime)
  ''' <summary>
  ''' Until assigned, ZamokToken is Guid.Empty and ZamokDoUtc is Nothing.
  ''' </summary>
  Private _zamokToken As Guid
  Private _zamokDoUtc As Nullable(Of DateTime)

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Every record returns an empty string here, regardless of its content.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ZakaznikNazov", "Zákazník názov")>
  Public Property ZakaznikNazov As String
    Get
      Return _zakaznikNazov
    End Get
    Set(ByVal value As String)
      ' SetPropertyValue both assigns the backing field and raises XPO's change notification;
      ' assigning _zakaznikNazov directly would skip change tracking.
      SetPropertyValue("ZakaznikNazov", _zakaznikNazov, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ZakaznikDIC", "Zákazník DIČ")>
  Public Property ZakaznikDIC As String
    Get
      Return _zakaznikDIC
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZakaznikDIC", _zakaznikDIC, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ZakaznikFeedbackMail", "Zákazník feedback mail")>
  Public Property ZakaznikFeedbackMail As String
    Get
      Return _zakaznikFeedbackMail
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZakaznikFeedbackMail", _zakaznikFeedbackMail, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "Stav", "Stav")>
  Public Property Stav As eEswEFakturaDemoRegistraciaStav
    Get
      Return _stav
    End Get
    Set(ByVal value As eEswEFakturaDemoRegistraciaStav)
      ' Any integer cast to the enum is accepted and stored, including values with no named
      ' member.
      SetPropertyValue("Stav", _stav, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "Deaktivovany", "Deaktivovaný")>
  Public Property Deaktivovany As Boolean
    Get
      Return _deaktivovany
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Deaktivovany", _deaktivovany, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "MigrovanyInemuPostarovi", "Migrovaný inému poštárovi")>
  Public Property MigrovanyInemuPostarovi As Boolean
    Get
      Return _migrovanyInemuPostarovi
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("MigrovanyInemuPostarovi", _migrovanyInemuPostarovi, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "Sprava", "Správa")>
  Public Property Sprava As String
    Get
      Return _sprava
    End Get
    Set(ByVal value As String)
      ' Values longer than 100 characters are cut to their first 100, so a 130-character message
      ' keeps characters 0 to 99. Nothing and shorter strings pass through unchanged, and the
      ' truncated value is what gets tracked and saved.
      If Not value Is Nothing AndAlso value.Length > 100 Then value = value.Substring(0, 100)
      SetPropertyValue("Sprava", _sprava, value)
    End Set
  End Property

  ''' <summary>
  ''' ClientID and ClientSecret have no Browsable(False), so unlike the technical fields they stay
  ''' visible in property-bound UI under their display names.
  ''' </summary>
  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ClientID", "Demo účet meno")>
  Public Property ClientID As String
    Get
      Return _clientID
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ClientID", _clientID, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ClientSecret", "Demo účet heslo")>
  Public Property ClientSecret As String
    Get
      Return _clientSecret
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ClientSecret", _clientSecret, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "IbaOdosielanie", "Iba odosielanie")>
  Public Property IbaOdosielanie As Boolean
    Get
      Return _ibaOdosielanie
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("IbaOdosielanie", _ibaOdosielanie, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswEFakturaDemoRegistracia), "EcoSunDataRes", "ZEcoSunOnline", "Z EcoSun Online")>
  Public Property ZEcoSunOnline As Boolean
    Get
      Return _zEcoSunOnline
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ZEcoSunOnline", _zEcoSunOnline, value)
    End Set
  End Property

  ''' <summary>
  ''' DataEnvironmentId and IntegratorId are hidden 100-character columns that tie the record to a
  ''' data environment and an integrator.
  ''' </summary>
  <Browsable(False)>
  <Size(100)>
  Public Property DataEnvironmentId As String
    Get
      Return _dataEnvironmentId
    End Get
    Set(ByVal value As String)
      SetPropertyValue("DataEnvironmentId", _dataEnvironmentId, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(100)>
  Public Property IntegratorId As String
    Get
      Return _integratorId
    End Get
    Set(ByVal value As String)
      SetPropertyValue("IntegratorId", _integratorId, value)
    End Set
  End Property

  ''' <summary>
  ''' The 64-character column limits the stored fingerprint; a longer value will not fit the column.
  ''' </summary>
  <Browsable(False)>
  <Size(64)>
  Public Property OdtlacokRegistracnehoKluca As String
    Get
      Return _odtlacokRegistracnehoKluca
    End Get
    Set(ByVal value As String)
      SetPropertyValue("OdtlacokRegistracnehoKluca", _odtlacokRegistracnehoKluca, value)
    End Set
  End Property

  ''' <summary>
  ''' VytvoreneUtc, ZmenaUtc and FazaOdUtc are separate timestamps; FazaOdUtc is independent of Stav
  ''' and is not updated when Stav is set here.
  ''' </summary>
  <Browsable(False)>
  Public Property VytvoreneUtc As Nullable(Of DateTime)
    Get
      Return _vytvoreneUtc
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("VytvoreneUtc", _vytvoreneUtc, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property ZmenaUtc As Nullable(Of DateTime)
    Get
      Return _zmenaUtc
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("ZmenaUtc", _zmenaUtc, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property FazaOdUtc As Nullable(Of DateTime)
    Get
      Return _fazaOdUtc
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("FazaOdUtc", _fazaOdUtc, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(100)>
  Public Property ParticipantId As String
    Get
      Return _participantId
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ParticipantId", _participantId, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(100)>
  Public Property AktivaciaId As String
    Get
      Return _aktivaciaId
    End Get
    Set(ByVal value As String)
      SetPropertyValue("AktivaciaId", _aktivaciaId, value)
    End Set
  End Property

  ''' <summary>
  ''' AktivaciaKey is limited to 36 characters, shorter than AktivaciaId's 100.
  ''' </summary>
  <Browsable(False)>
  <Size(36)>
  Public Property AktivaciaKey As String
    Get
      Return _aktivaciaKey
    End Get
    Set(ByVal value As String)
      SetPropertyValue("AktivaciaKey", _aktivaciaKey, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property AktivaciaPotvrdena As Boolean
    Get
      Return _aktivaciaPotvrdena
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("AktivaciaPotvrdena", _aktivaciaPotvrdena, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property SietOverena As Boolean
    Get
      Return _sietOverena
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("SietOverena", _sietOverena, value)
    End Set
  End Property

  ''' <summary>
  ''' WebhookHttpStatus and WebhookPrijimacStatus are plain Integers, so 0 means nothing has been
  ''' recorded.
  ''' </summary>
  <Browsable(False)>
  Public Property WebhookHttpStatus As Integer
    Get
      Return _webhookHttpStatus
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("WebhookHttpStatus", _webhookHttpStatus, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property WebhookPrijimacStatus As Integer
    Get
      Return _webhookPrijimacStatus
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("WebhookPrijimacStatus", _webhookPrijimacStatus, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(200)>
  Public Property ClientName As String
    Get
      Return _clientName
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ClientName", _clientName, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(36)>
  Public Property ClientKey As String
    Get
      Return _clientKey
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ClientKey", _clientKey, value)
    End Set
  End Property

  ''' <summary>
  ''' ClientPokus starts at 0 for a new record; nothing in this class increments or bounds it.
  ''' </summary>
  <Browsable(False)>
  Public Property ClientPokus As Integer
    Get
      Return _clientPokus
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("ClientPokus", _clientPokus, value)
    End Set
  End Property

  ''' <summary>
  ''' ObnovaPovolena is a flag, and ObnovuPovolil is a separate 100-character text; this class does
  ''' not keep the two consistent.
  ''' </summary>
  <Browsable(False)>
  Public Property ObnovaPovolena As Boolean
    Get
      Return _obnovaPovolena
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ObnovaPovolena", _obnovaPovolena, value)
    End Set
  End Property

  <Browsable(False)>
  <Size(100)>
  Public Property ObnovuPovolil As String
    Get
      Return _obnovuPovolil
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ObnovuPovolil", _obnovuPovolil, value)
    End Set
  End Property

  ''' <summary>
  ''' Limited to 30 characters.
  ''' </summary>
  <Browsable(False)>
  <Size(30)>
  Public Property Notifikacia As String
    Get
      Return _notifikacia
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Notifikacia", _notifikacia, value)
    End Set
  End Property

  ''' <summary>
  ''' Unlike Sprava, this setter does not truncate, so a caller must keep the text within the
  ''' 1000-character column itself.
  ''' </summary>
  <Browsable(False)>
  <Size(1000)>
  Public Property PoslednaChyba As String
    Get
      Return _poslednaChyba
    End Get
    Set(ByVal value As String)
      SetPropertyValue("PoslednaChyba", _poslednaChyba, value)
    End Set
  End Property

  ''' <summary>
  ''' Set together with ObnedorNotifikaciaUtc below. The column holds at most 64 characters.
  ''' </summary>
  <Browsable(False)>
  <Size(64)>
  Public Property ObnedorNotifikaciaHash As String
    Get
      Return _obnedorNotifikaciaHash
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ObnedorNotifikaciaHash", _obnedorNotifikaciaHash, value)
    End Set
  End Property

  <Browsable(False)>
  Public Property ObnedorNotifikaciaUtc As Nullable(Of DateTime)
    Get
      Return _obnedorNotifikaciaUtc
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("ObnedorNotifikaciaUtc", _obnedorNotifikaciaUtc, value)
    End Set
  End Property

  ''' <summary>
  ''' The lock is described only by this token and the expiry in ZamokDoUtc; the class itself
  ''' enforces neither.
  ''' </summary>
  <Browsable(False)>
  Public Property ZamokToken As Guid
    Get
      Return _zamokToken
    End Get
    Set(ByVal value As Guid)
      SetPropertyValue("ZamokToken", _zamokToken, value)
    End Set
  End Property

  ''' <summary>
  ''' Nothing means no expiry has been recorded.
  ''' </summary>
  <Browsable(False)>
  Public Property ZamokDoUtc As Nullable(Of DateTime)
    Get
      Return _zamokDoUtc
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("ZamokDoUtc", _zamokDoUtc, value)
    End Set
  End Property

End Class
