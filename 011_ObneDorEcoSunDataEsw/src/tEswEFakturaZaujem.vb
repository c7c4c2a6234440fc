' Stores one expression of interest as a persistent XPO record: the company's DIČ, name, e-mail,
' phone and verification key, its creation date in PDS, the date it was received, a flag, and an
' optional linked task. The PDS date is kept twice, once as a nullable date and once as a hidden
' text of up to 40 characters, so a value is preserved even where no date was stored. Every setter
' goes through SetPropertyValue so XPO tracks the change. LogString is empty for every record.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tEswEFakturaZaujem
  Inherits XPObjectObneDor

  ''' <summary>
  ''' Backing fields; each is written only through its property's SetPropertyValue call.
  ''' </summary>
  Private _dic As String
  Private _nazov As String
  Private _email As String
  Private _telefon As String
  Private _verifikacnyKluc As String
  ''' <summary>
  ''' Nothing means no PDS creation date is stored; the original text is kept separately in
  ''' _datumVytvoreniaPdsPovodny.
  ''' </summary>
  Private _datumVytvoreniaPds As Nullable(Of Date)
  Private _datumVytvoreniaPdsPovodny As String
  ''' <summary>
  ''' A non-nullable Date, so a record whose date was never set holds Date.MinValue rather than
  ''' Nothing.
  ''' </summary>
  Private _datumPrijatia As Date
  Private _zrusiliVybratieObnedoruZaPostara As Boolean
  Private _uloha As tUloha

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' Dic, Nazov, Email, Telefon and VerifikacnyKluc are unlimited-size text columns, and the
  ''' setters neither trim nor validate them.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "Dic", "DIČ")>
  Public Property Dic As String
    Get
      Return _dic
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Dic", _dic, value)
    End Set
  End Property

  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "Nazov", "Obchodné meno")>
  Public Property Nazov As String
    Get
      Return _nazov
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Nazov", _nazov, value)
    End Set
  End Property

  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "Email", "E-mail")>
  Public Property Email As String
    Get
      Return _email
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Email", _email, value)
    End Set
  End Property

  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "Telefon", "Telefón")>
  Public Property Telefon As String
    Get
      Return _telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Telefon", _telefon, value)
    End Set
  End Property

  ''' <summary>
  ''' VerifikacnyKluc is stored as plain text and, without Browsable(False), remains visible in
  ''' property-bound UI.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "VerifikacnyKluc", "Verifikačný kľúč")>
  Public Property VerifikacnyKluc As String
    Get
      Return _verifikacnyKluc
    End Get
    Set(ByVal value As String)
      SetPropertyValue("VerifikacnyKluc", _verifikacnyKluc, value)
    End Set
  End Property

  ''' <summary>
  ''' The display name marks this value as UTC, but the setter does not convert or check the Date
  ''' kind.
  ''' </summary>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "DatumVytvoreniaPds", "Dátum vytvorenia v PDS (UTC)")>
  Public Property DatumVytvoreniaPds As Nullable(Of Date)
    Get
      Return _datumVytvoreniaPds
    End Get
    Set(ByVal value As Nullable(Of Date))
      SetPropertyValue("DatumVytvoreniaPds", _datumVytvoreniaPds, value)
    End Set
  End Property

  ''' <summary>
  ''' Hidden from property-bound UI and capped at 40 characters; the setter does not truncate longer
  ''' input.
  ''' </summary>
  <Browsable(False)>
  <Size(40)>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "DatumVytvoreniaPdsPovodny", "Pôvodný dátum PDS")>
  Public Property DatumVytvoreniaPdsPovodny As String
    Get
      Return _datumVytvoreniaPdsPovodny
    End Get
    Set(ByVal value As String)
      SetPropertyValue("DatumVytvoreniaPdsPovodny", _datumVytvoreniaPdsPovodny, value)
    End Set
  End Property

  ''' <summary>
  ''' Set this explicitly when creating a record, because an unset value stays at Date.MinValue.
  ''' </summary>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "DatumPrijatia", "Dátum prijatia")>
  Public Property DatumPrijatia As Date
    Get
      Return _datumPrijatia
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumPrijatia", _datumPrijatia, value)
    End Set
  End Property

  ''' <summary>
  ''' A plain flag with no link to the other fields; it starts as False.
  ''' </summary>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "ZrusiliVybratieObnedoruZaPostara", "Zrušili vybratie ObneDoru za poštára")>
  Public Property ZrusiliVybratieObnedoruZaPostara As Boolean
    Get
      Return _zrusiliVybratieObnedoruZaPostara
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ZrusiliVybratieObnedoruZaPostara", _zrusiliVybratieObnedoruZaPostara, value)
    End Set
  End Property

  ''' <summary>
  ''' Optional reference to a task; Nothing means no task is linked.
  ''' </summary>
  <ClearReference>
  <DXDisplayName(GetType(tEswEFakturaZaujem), "EcoSunDataRes", "Uloha", "Úloha")>
  Public Property Uloha As tUloha
    Get
      Return _uloha
    End Get
    Set(ByVal value As tUloha)
      SetPropertyValue("Uloha", _uloha, value)
    End Set
  End Property

End Class
