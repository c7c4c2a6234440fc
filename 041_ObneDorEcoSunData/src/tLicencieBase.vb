' Holds one licence record as an XPO business object. It stores request and contact data, and for
' each licensed application an enable flag plus counts, limits, licence enums and per-module
' switches. Every setter stores its value through SetPropertyValue, which calls the OnChanged
' override with the property name when the value actually changes. OnChanged compares that name
' against a fixed set and writes matching flags into the shared AplikaciaDataEcoSun.Nastavenia
' settings, so assigning a property here can change global settings and can trigger another
' setter. SDF, ModFenrevelTrvaleOBJ, ModFENREVELPrepravy and FinstatVlastny compute their results
' instead of only returning a field.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
''' <summary>
''' NonPersistent on the class tells XPO not to map a table of its own for this type, and Aplikacia
''' tags it with eAplikaciaTyp.Base. Every property below has the same shape: a private field read
''' by the getter and written only through SetPropertyValue with the property's exact name. That
''' keeps XPO change tracking and the OnChanged dispatch in step.
''' </summary>
<NonPersistent()> _
<Aplikacia(eAplikaciaTyp.Base)> _
Public Class tLicencieBase
  Inherits XpoEcoSun

#Region "Properties"

  ''' <summary>
  ''' A plain public field marked NonPersistent, so XPO does not store it and it starts as False on
  ''' every new instance. Assigning it goes through no setter, so it never reaches OnChanged.
  ''' </summary>
  <NonPersistent()> Public ZmenaLicencie As Boolean = False

  ''' <summary>
  ''' Passes the unit of work to the base class and does nothing else, so every backing field starts
  ''' at its type default. The only exceptions are IdZiadosti, which starts as String.Empty, and
  ''' ZmenaLicencie, which starts as False.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Mirrors licence flags into the global settings as they change. Matching is by the exact
  ''' property name string, and VB "=" on strings is case-sensitive under the default Option Compare
  ''' Binary. "ModFENREVELVyroba" and "ModFenrevelVyrobaRozsirena" must therefore keep their exact casing here
  ''' and in their setters. Properties not listed here, such as ModFENREVELPrepravy, ModFenrevelImportDocuX or
  ''' any CRM/PRO/VTZ module, change nothing in the settings.
  ''' </summary>
  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    ' The base handling runs before any settings are touched below, so XPO's own change
    ' bookkeeping has already recorded the change when the mirroring starts.
    MyBase.OnChanged(propertyName, oldValue, newValue)
    ' While AplikacnaLogikaVypnuta is True the method returns here, so assigning any licence flag
    ' changes only this object and leaves the global settings as they were.
    If AplikacnaLogikaVypnuta Then MyBase.OnChanged(propertyName, oldValue, newValue) : Exit Sub
    ' Each If below compares the exact string a setter passed to SetPropertyValue. No branch exits
    ' early, but a single call carries one name, so at most one branch matches per call.
    If propertyName = "AppPU" Then
      ' Only the switch to True does any work. Setting AppPU back to False keeps every account,
      ' document kind and flag filled in by an earlier True.
      If AppPU Then
        ' All lookups use the Uow of the GlobalPu settings object rather than this licence's
        ' session, so the objects found belong to the same session as the reference properties
        ' they are assigned to.
        With AplikaciaDataEcoSun.Nastavenia.GlobalPu
          ' Each default is filled only while the setting is Nothing, so an account a user already
          ' chose is kept. The criterion matches tUcetAnalytika by its Ucet text. If no such
          ' account exists, FindObject returns Nothing and the setting stays empty until AppPU
          ' next changes from False to True.
          If .UcetHV Is Nothing Then .UcetHV = .Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "710"))
          ' UcetPriebeznejZavierky and UcetSchvalovanieHV, four lines apart, use the same account
          ' code, so on a fresh setup both point to the same tUcetAnalytika object.
          If .UcetPriebeznejZavierky Is Nothing Then .UcetPriebeznejZavierky = .Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
          If .UcetSuvahovyZaciatocny Is Nothing Then .UcetSuvahovyZaciatocny = .Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "701"))
          If .UcetSuvahovyKonecny Is Nothing Then .UcetSuvahovyKonecny = .Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "702"))
          If .UcetSchvalovanieHV Is Nothing Then .UcetSchvalovanieHV = .Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
          ' Document kinds are looked up the same way through tDruhUctDokladu.Druh, again only
          ' when the setting is still Nothing.
          If .DruhDokladuUzatvDavka Is Nothing Then .DruhDokladuUzatvDavka = .Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KS"))
          If .DruhDokladuOtvDavka Is Nothing Then .DruhDokladuOtvDavka = .Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "PS"))
          ' Unlike the lookups above, these two flags are forced to True every time AppPU becomes
          ' True. This overwrites a False that may have been set in the settings in the meantime.
          .UctovanieMajetku = True
          AplikaciaDataEcoSun.Nastavenia.Global.PuModulyMajetok = True
        End With
      End If
    End If
    ' AppJU only ever switches JuModulyMajetok on. Setting AppJU to False leaves that setting
    ' unchanged.
    If propertyName = "AppJU" Then
      If AppJU Then AplikaciaDataEcoSun.Nastavenia.Global.JuModulyMajetok = True
    End If
    If propertyName = "AppFENREVEL" Then
      ' One-way: turning AppFENREVEL off does not clear FenrevelModulyFaktury.
      If AppFENREVEL Then AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyFaktury = True
    End If
    ' From here on the module flags are mirrored both ways: the setting receives the current
    ' property value, True or False, on every change of the property.
    If propertyName = "ModFENREVELVarianty" Then
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty = ModFENREVELVarianty
    End If
    If propertyName = "ModFENREVELSarze" Then
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySarze = ModFENREVELSarze
    End If
    ' The property name and the setting name differ here (ViacSkladPozicie against
    ' ViacnasobnePozicie). The match depends only on the string used in the setter.
    If propertyName = "ModFENREVELViacSkladPozicie" Then
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyViacnasobnePozicie = ModFENREVELViacSkladPozicie
    End If
    If propertyName = "ModFENREVELRozvozy" Then
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozvozy = ModFENREVELRozvozy
    End If
    If propertyName = "ModFENREVELParametre" Then
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyParametre = ModFENREVELParametre
    End If
    ' Both production settings are written before ModFENREVELVyroba is touched. The OR on the next
    ' line therefore reads the old ModFENREVELVyroba, which cannot change the result while the
    ' extended module is True.
    If propertyName = "ModFenrevelVyrobaRozsirena" Then
      ' Example: the extended module is set to True while basic production is False. This gives
      ' FenrevelModulyVyroba = True Or False = True and FenrevelModulyRozsirenaVyroba = True. The
      ' following If then sets ModFENREVELVyroba, whose setter calls back into this method under
      ' "ModFENREVELVyroba".
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyroba = ModFenrevelVyrobaRozsirena Or ModFENREVELVyroba
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba = ModFenrevelVyrobaRozsirena
      ' Only turns basic production on. Turning the extended module off leaves ModFENREVELVyroba on, so
      ' FenrevelModulyVyroba stays True and only FenrevelModulyRozsirenaVyroba drops to False.
      If ModFenrevelVyrobaRozsirena Then ModFENREVELVyroba = True
    End If
    ' Uses the same OR as above, so switching basic production off while the extended module is on
    ' keeps FenrevelModulyVyroba True.
    If propertyName = "ModFENREVELVyroba" Then
      ' This also runs as the nested call caused by the extended-module branch, but only when
      ' ModFENREVELVyroba was False, because SetPropertyValue reports only real changes. In that
      ' nested call both operands are True, so the setting stays True.
      AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyroba = ModFENREVELVyroba Or ModFenrevelVyrobaRozsirena
    End If
    ' The remaining mirrored modules use single-line Ifs. Each copies the value as read through
    ' its getter, not the raw field.
    If propertyName = "ModFENREVELZapozicky" Then AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZapozicky = ModFENREVELZapozicky
    ' ModFenrevelTrvaleOBJ is read through its getter, which can ignore the stored value and query
    ' document types instead. Example: with Mini and Nove24 both False, assigning True while no
    ' tDokladTyp has TrvalaObjednavka sets FenrevelModulyTrvaleOBJ to False.
    If propertyName = "ModFenrevelTrvaleOBJ" Then AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyTrvaleOBJ = ModFenrevelTrvaleOBJ
    If propertyName = "ModFenrevelBRILETOR" Then AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyBRILETOR = ModFenrevelBRILETOR
  End Sub

#End Region
  ''' <summary>
  ''' Returns True when the connection's database name contains ".SDF" in any letter case; ToUpper
  ''' turns "Data.sdf" into "DATA.SDF", which matches. Contains searches the whole name, not only
  ''' its end. DirectCast throws InvalidCastException if Session.DataLayer does not implement
  ''' IDataLayerSun.
  ''' </summary>
  Public ReadOnly Property SDF() As Boolean
    Get
      Return DirectCast(Session.DataLayer, ObneDor.Fw.Data.IDataLayerSun).ConnectionSun.Database.ToUpper().Contains(".SDF")
    End Get
  End Property
#Region "Licencie všeobecné"

#Region "Základné"
  ''' <summary>
  ''' Backing field for Email. It is Nothing until assigned, because no initializer is given.
  ''' </summary>
  Private _email As String
  ''' <summary>
  ''' ShowInGrid marks the column for grid display. DXDisplayName takes the caption from the
  ''' EcoSunDataRes resources by the given key and uses the last argument as the default caption.
  ''' Most properties in this region use the same attribute pair.
  ''' </summary>
  <ShowInGridAttribute(InGrid.Yes), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "Email", "E-mail")> Public Property Email() As String
    Get
      Return _email
    End Get
    Set(ByVal value As String)
      ' The string must equal the property name exactly. XPO reports the change under it, and
      ' OnChanged compares against it.
      SetPropertyValue("Email", _email, value)
    End Set
  End Property
  ''' <summary>
  ''' Free-text contact phone, stored as given. No format is checked here.
  ''' </summary>
  Private _telefon As String
  <ShowInGridAttribute(InGrid.Yes), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "Telefon", "Telefón")> Public Property Telefon() As String
    Get
      Return _telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Telefon", _telefon, value)
    End Set
  End Property
  ''' <summary>
  ''' The field name differs in case from the property, but only the "DovodText" string matters for
  ''' change tracking.
  ''' </summary>
  Private _Dovodtext As String
  <ShowInGridAttribute(InGrid.Yes), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "DovodText", "Dôvod text")> Public Property DovodText() As String
    Get
      Return _Dovodtext
    End Get
    Set(ByVal Value As String)
      SetPropertyValue("DovodText", _Dovodtext, Value)
    End Set
  End Property
  ''' <summary>
  ''' DovodS and DovodText are separate string columns. Nothing in this class derives one from the
  ''' other.
  ''' </summary>
  Private _DovodS As String
  <ShowInGridAttribute(InGrid.Yes), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "DovodS", "Dôvod")> Public Property DovodS() As String
    Get
      Return _DovodS
    End Get
    Set(ByVal Value As String)
      SetPropertyValue("DovodS", _DovodS, Value)
    End Set
  End Property
  ''' <summary>
  ''' Holds an eAkyJeKluc value, which is the enum's zero member until set.
  ''' </summary>
  Private _akyJekluc As eAkyJeKluc
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "AkyJekluc", "Aký je kľúč")> Public Property AkyJekluc() As eAkyJeKluc
    Get
      Return _akyJekluc
    End Get
    Set(ByVal Value As eAkyJeKluc)
      SetPropertyValue("AkyJekluc", _akyJekluc, Value)
    End Set
  End Property
  ''' <summary>
  ''' A plain Integer that starts at 0. This class attaches no meaning or range check to its values.
  ''' </summary>
  Private _druhZaznamu As Integer
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "DruhZaznamu", "Druh záznamu")> Public Property DruhZaznamu() As Integer
    Get
      Return _druhZaznamu
    End Get
    Set(ByVal Value As Integer)
      SetPropertyValue("DruhZaznamu", _druhZaznamu, Value)
    End Set
  End Property
  ''' <summary>
  ''' Starts as String.Empty rather than Nothing, so a new record reads as an empty request ID until
  ''' one is assigned.
  ''' </summary>
  Private _IdZiadosti As String = String.Empty
  ''' <summary>
  ''' Size(20) limits the stored column to 20 characters. Indexed has XPO create a database index on
  ''' the column for lookups by this value.
  ''' </summary>
  <Size(20), ShowInGridAttribute(InGrid.Yes), Indexed(), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "IdZiadosti", "ID žiadosti")> Public Property IdZiadosti() As String
    Get
      Return _IdZiadosti
    End Get
    Set(ByVal Value As String)
      SetPropertyValue("IdZiadosti", _IdZiadosti, Value)
    End Set
  End Property
  ''' <summary>
  ''' Backing field holding the value as the application sees it. Conversion for storage is left to
  ''' the attribute on the property.
  ''' </summary>
  Private _Z_CKAX As String
  ''' <summary>
  ''' The value passes through the Encryption value converter between the object and the database.
  ''' Size(200) sizes the stored column, which holds the converted form.
  ''' </summary>
  <ValueConverter(GetType(Encryption)), Size(200), ShowInGridAttribute, DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "Z_CKAX", "Z_CKAX")> Public Property Z_CKAX() As String
    Get
      Return _Z_CKAX
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Z_CKAX", _Z_CKAX, value)
    End Set
  End Property
  ''' <summary>
  ''' Backing field for the licence text. It is Nothing until assigned.
  ''' </summary>
  Private _TextLic As String
  ''' <summary>
  ''' SizeAttribute.Unlimited maps to an unbounded text column, so licence text of any length can be
  ''' stored.
  ''' </summary>
  <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "TextLic", "Text licencie")> Public Property TextLic() As String
    Get
      Return _TextLic
    End Get
    Set(ByVal Value As String)
      SetPropertyValue("TextLic", _TextLic, Value)
    End Set
  End Property
  Private _Z_DDAX As String
  ''' <summary>
  ''' Uses the same converter as Z_CKAX but with a 20-character column, so the converted form has to
  ''' fit that width.
  ''' </summary>
  <ValueConverter(GetType(Encryption)), Size(20), ShowInGridAttribute, DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "Z_DDAX", "Z_DDAX")> Public Property Z_DDAX() As String
    Get
      Return _Z_DDAX
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Z_DDAX", _Z_DDAX, value)
    End Set
  End Property

  ''' <summary>
  ''' Until assigned it holds Date.MinValue, the default of a VB Date. Code reading it cannot tell
  ''' "never checked" from that value except by comparing with it.
  ''' </summary>
  Private _datumWebKontroly As Date
  Public Property DatumWebKontroly() As Date
    Get
      Return _datumWebKontroly
    End Get
    Set(ByVal Value As Date)
      SetPropertyValue("DatumWebKontroly", _datumWebKontroly, Value)
    End Set
  End Property

  ''' <summary>
  ''' StartDatum, DatumCas and DatumCasZiadosti are three separate Date columns. None of them is set
  ''' or compared by code in this class.
  ''' </summary>
  Private _StartDatum As Date
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "StartDatum", "Štart.dátum")> Public Property StartDatum() As Date
    Get
      Return _StartDatum
    End Get
    Set(ByVal Value As Date)
      SetPropertyValue("StartDatum", _StartDatum, Value)
    End Set
  End Property
  Private _DatumCas As Date
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "DatumCas", "Dátum/čas")> Public Property DatumCas() As Date
    Get
      Return _DatumCas
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumCas", _DatumCas, value)
    End Set
  End Property

  ''' <summary>
  ''' The attribute stands on its own line with an implicit line continuation. It still applies to
  ''' the property declared below it.
  ''' </summary>
  Private _DatumCasZiadosti As Date
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "DatumCasZiadosti", "Dátum/čas žiadosti")>
  Public Property DatumCasZiadosti() As Date
    Get
      Return _DatumCasZiadosti
    End Get
    Set(value As Date)
      SetPropertyValue("DatumCasZiadosti", _DatumCasZiadosti, value)

    End Set
  End Property
  ''' <summary>
  ''' Starts as Guid.Empty until a request's Oid is assigned.
  ''' </summary>
  Private _oidZiadosti As Guid
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "OidZiadosti", "Oid žiadosti")> Public Property OidZiadosti() As Guid
    Get
      Return _oidZiadosti
    End Get
    Set(ByVal value As Guid)
      SetPropertyValue("OidZiadosti", _oidZiadosti, value)
    End Set
  End Property
#Region "Data"
  ''' <summary>
  ''' The display name is resolved against tLicencie rather than tLicencieBase, unlike the
  ''' neighbouring properties. Size(30) limits the stored column to 30 characters.
  ''' </summary>
  Private _licenciaVlastnikICO As String
  <DXDisplayName(GetType(tLicencie), "EcoSunDataRes", "LogStringLicenciaVlastnikICO", "Licencia Vlastnik ICO"), Size(30)> Public Property LicenciaVlastnikICO() As String
    Get
      Return _licenciaVlastnikICO
    End Get
    Set(ByVal value As String)
      SetPropertyValue("LicenciaVlastnikICO", _licenciaVlastnikICO, value)
    End Set
  End Property
#End Region
#Region "Uživatelia"

  ''' <summary>
  ''' Overrides the base LogString and always returns an empty string for this type.
  ''' </summary>
  <DXDisplayName(GetType(tLicencie), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString() As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' Number of users as a plain Integer. It starts at 0, and nothing in this class checks it
  ''' against AppCrmPocet or the other per-application counts.
  ''' </summary>
  Private _pocetUzivatelov As Integer
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "PocetUzivatelov", "Počet užívateľov")> Public Property PocetUzivatelov() As Integer
    Get
      Return _pocetUzivatelov
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("PocetUzivatelov", _pocetUzivatelov, value)
    End Set
  End Property
#End Region
#Region "Dni"

  ''' <summary>
  ''' Number of days as a plain Integer starting at 0. This class does no date arithmetic with it.
  ''' </summary>
  Private _pocetDni As Integer
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "PocetDni", "Počet dní")> Public Property PocetDni() As Integer
    Get
      Return _pocetDni
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("PocetDni", _pocetDni, value)
    End Set
  End Property
#End Region
#Region "Skúšobná verzia"

  ''' <summary>
  ''' Has no display attribute. The setter parameter reuses the property name and shadows it, so the
  ''' new value is what gets stored.
  ''' </summary>
  Private _ModBludny As Boolean
  Public Property ModBludny() As Boolean
    Get
      Return _ModBludny
    End Get
    Set(ByVal ModBludny As Boolean)
      SetPropertyValue("ModBludny", _ModBludny, ModBludny)
    End Set
  End Property

#End Region
#Region "Premium"

  ''' <summary>
  ''' A stored flag only. No getter or OnChanged logic here depends on AppPremium.
  ''' </summary>
  Private _appPremium As Boolean
  Public Property AppPremium() As Boolean
    Get
      Return _appPremium
    End Get
    Set(ByVal appPremium As Boolean)
      SetPropertyValue("AppPremium", _appPremium, appPremium)
    End Set
  End Property
#End Region
#Region "24"

  ''' <summary>
  ''' Also read by the ModFenrevelTrvaleOBJ and ModFENREVELPrepravy getters. Changing Nove24
  ''' therefore changes what those two return without touching their stored fields.
  ''' </summary>
  Private _nove24 As Boolean
  Public Property Nove24() As Boolean
    Get
      Return _nove24
    End Get
    Set(ByVal nove24 As Boolean)
      SetPropertyValue("Nove24", _nove24, nove24)
    End Set
  End Property

#End Region
#Region "Import"

  ''' <summary>
  ''' A stored flag only. Nothing in this class sets it when licence data arrives.
  ''' </summary>
  Private _licencieImportovane As Boolean
  Public Property LicencieImportovane() As Boolean
    Get
      Return _licencieImportovane
    End Get
    Set(ByVal licencieImportovane As Boolean)
      SetPropertyValue("LicencieImportovane", _licencieImportovane, licencieImportovane)
    End Set
  End Property

#End Region
#Region "CRM"

  ''' <summary>
  ''' Each application block below follows one layout: an App flag, then VerDat, Demo, Pocet, Limit,
  ''' a Licencia enum and usually a Typ enum, followed by module flags. None of the CRM, PRO, CMMS,
  ''' VTZ, UTZ, ESC, BI, PAM, ESW, SHOP or MELVAVEL names appear in OnChanged, so setting them
  ''' changes only this object.
  ''' </summary>
  Private _AppCrm As Boolean
  <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "AppCrm", "AppCrm")> Public Property AppCrm() As Boolean
    Get
      Return _AppCrm
    End Get
    Set(ByVal AppCrm As Boolean)
      ' The parameter has the property's name. VB is case-insensitive, so inside the setter it
      ' shadows AppCrm and the new value is passed on rather than the current property.
      SetPropertyValue("AppCrm", _AppCrm, AppCrm)
    End Set
  End Property

  ''' <summary>
  ''' An Integer starting at 0. This class does not compare it with any other version value.
  ''' </summary>
  Private _AppCrmVerDat As Integer
  Public Property AppCrmVerDat() As Integer
    Get
      Return _AppCrmVerDat
    End Get
    Set(ByVal appCrmVerDat As Integer)
      SetPropertyValue("AppCrmVerDat", _AppCrmVerDat, appCrmVerDat)
    End Set
  End Property

  Private _AppCrmDemo As Boolean
  Public Property AppCrmDemo() As Boolean
    Get
      Return _AppCrmDemo
    End Get
    Set(ByVal appCrmDemo As Boolean)
      SetPropertyValue("AppCrmDemo", _AppCrmDemo, appCrmDemo)
    End Set
  End Property

  ''' <summary>
  ''' AppCrmPocet and AppCrmLimit are independent Integers. This class does not enforce Pocet &lt;=
  ''' Limit or any other relation between them.
  ''' </summary>
  Private _AppCrmPocet As Integer
  Public Property AppCrmPocet() As Integer
    Get
      Return _AppCrmPocet
    End Get
    Set(ByVal appCrmPocet As Integer)
      SetPropertyValue("AppCrmPocet", _AppCrmPocet, appCrmPocet)
    End Set
  End Property

  Private _appCrmLimit As Integer
  Public Property AppCrmLimit() As Integer
    Get
      Return _appCrmLimit
    End Get
    Set(ByVal appCrmLimit As Integer)
      SetPropertyValue("AppCrmLimit", _appCrmLimit, appCrmLimit)
    End Set
  End Property

  ''' <summary>
  ''' Uses the CRM-specific enum eTypLicencieCRM. Each application block has its own licence enum,
  ''' so values cannot be copied directly between blocks.
  ''' </summary>
  Private _AppCrmLicencia As eTypLicencieCRM
  Public Property AppCrmLicencia() As eTypLicencieCRM
    Get
      Return _AppCrmLicencia
    End Get
    Set(ByVal appCrmLicencia As eTypLicencieCRM)
      SetPropertyValue("AppCrmLicencia", _AppCrmLicencia, appCrmLicencia)
    End Set
  End Property
  Private _AppCrmTyp As eCrmTypLicApp
  Public Property AppCrmTyp() As eCrmTypLicApp
    Get
      Return _AppCrmTyp
    End Get
    Set(ByVal AppCrmTyp As eCrmTypLicApp)
      SetPropertyValue("AppCrmTyp", _AppCrmTyp, AppCrmTyp)
    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The CRM module switches are plain stored flags. Nothing here ties them to AppCrm, so a module
  ''' can read True while AppCrm is False.
  ''' </summary>
  Private _modCrmOrganizacia As Boolean
  Public Property ModCrmOrganizacia() As Boolean
    Get
      Return _modCrmOrganizacia
    End Get
    Set(ByVal modCrmOrganizacia As Boolean)
      SetPropertyValue("ModCrmOrganizacia", _modCrmOrganizacia, modCrmOrganizacia)
    End Set
  End Property

  Private _modCrmOsoby As Boolean
  Public Property ModCrmOsoby() As Boolean
    Get
      Return _modCrmOsoby
    End Get
    Set(ByVal modCrmOsoby As Boolean)
      SetPropertyValue("ModCrmOsoby", _modCrmOsoby, modCrmOsoby)
    End Set
  End Property

  Private _modCrmPrevadzky As Boolean
  Public Property ModCrmPrevadzky() As Boolean
    Get
      Return _modCrmPrevadzky
    End Get
    Set(ByVal modCrmPrevadzky As Boolean)
      SetPropertyValue("ModCrmPrevadzky", _modCrmPrevadzky, modCrmPrevadzky)
    End Set
  End Property

  Private _modCrmKontaktneCisla As Boolean
  Public Property ModCrmKontaktneCisla() As Boolean
    Get
      Return _modCrmKontaktneCisla
    End Get
    Set(ByVal modCrmKontaktneCisla As Boolean)
      SetPropertyValue("ModCrmKontaktneCisla", _modCrmKontaktneCisla, modCrmKontaktneCisla)
    End Set
  End Property

  Private _modCrmKalendar As Boolean
  Public Property ModCrmKalendar() As Boolean
    Get
      Return _modCrmKalendar
    End Get
    Set(ByVal modCrmKalendar As Boolean)
      SetPropertyValue("ModCrmKalendar", _modCrmKalendar, modCrmKalendar)
    End Set
  End Property

  Private _modCrmObchodnePripady As Boolean
  Public Property ModCrmObchodnePripady() As Boolean
    Get
      Return _modCrmObchodnePripady
    End Get
    Set(ByVal modCrmObchodnePripady As Boolean)
      SetPropertyValue("ModCrmObchodnePripady", _modCrmObchodnePripady, modCrmObchodnePripady)
    End Set
  End Property

  Private _modCrmServisnePripady As Boolean
  Public Property ModCrmServisnePripady() As Boolean
    Get
      Return _modCrmServisnePripady
    End Get
    Set(ByVal modCrmServisnePripady As Boolean)
      SetPropertyValue("ModCrmServisnePripady", _modCrmServisnePripady, modCrmServisnePripady)
    End Set
  End Property

  Private _modCrmProjekty As Boolean
  Public Property ModCrmProjekty() As Boolean
    Get
      Return _modCrmProjekty
    End Get
    Set(ByVal modCrmProjekty As Boolean)
      SetPropertyValue("ModCrmProjekty", _modCrmProjekty, modCrmProjekty)
    End Set
  End Property

  Private _ModCrmSchvalovanie As Boolean
  Public Property ModCrmSchvalovanie() As Boolean
    Get
      Return _ModCrmSchvalovanie
    End Get
    Set(ByVal modCrmSchvalovanie As Boolean)
      SetPropertyValue("ModCrmSchvalovanie", _ModCrmSchvalovanie, modCrmSchvalovanie)
    End Set
  End Property

  Private _ModCrmReklamacie As Boolean
  Public Property ModCrmReklamacie() As Boolean
    Get
      Return _ModCrmReklamacie
    End Get
    Set(ByVal modCrmReklamacie As Boolean)
      SetPropertyValue("ModCrmReklamacie", _ModCrmReklamacie, modCrmReklamacie)
    End Set
  End Property

  Private _ModCrmZakazky As Boolean
  Public Property ModCrmZakazky() As Boolean
    Get
      Return _ModCrmZakazky
    End Get
    Set(ByVal modCrmZakazky As Boolean)
      SetPropertyValue("ModCrmZakazky", _ModCrmZakazky, modCrmZakazky)
    End Set
  End Property

  Private _modCrmUlohy As Boolean
  Public Property ModCrmUlohy() As Boolean
    Get
      Return _modCrmUlohy
    End Get
    Set(ByVal modCrmUlohy As Boolean)
      SetPropertyValue("ModCrmUlohy", _modCrmUlohy, modCrmUlohy)
    End Set
  End Property

  Private _modCrmCentrum As Boolean
  Public Property ModCrmCentrum() As Boolean
    Get
      Return _modCrmCentrum
    End Get
    Set(ByVal modCrmCentrum As Boolean)
      SetPropertyValue("ModCrmCentrum", _modCrmCentrum, modCrmCentrum)
    End Set
  End Property

  Private _modCrmZariadenia As Boolean
  Public Property ModCrmZariadenia() As Boolean
    Get
      Return _modCrmZariadenia
    End Get
    Set(ByVal modCrmZariadenia As Boolean)
      SetPropertyValue("ModCrmZariadenia", _modCrmZariadenia, modCrmZariadenia)
    End Set
  End Property

  Private _modCrmSpravy As Boolean
  Public Property ModCrmSpravy() As Boolean
    Get
      Return _modCrmSpravy
    End Get
    Set(ByVal modCrmSpravy As Boolean)
      SetPropertyValue("ModCrmSpravy", _modCrmSpravy, modCrmSpravy)
    End Set
  End Property

  Private _modCrmDokumenty As Boolean
  Public Property ModCrmDokumenty() As Boolean
    Get
      Return _modCrmDokumenty
    End Get
    Set(ByVal modCrmDokumenty As Boolean)
      SetPropertyValue("ModCrmDokumenty", _modCrmDokumenty, modCrmDokumenty)
    End Set
  End Property

  Private _modCrmMailing As Boolean
  Public Property ModCrmMailing() As Boolean
    Get
      Return _modCrmMailing
    End Get
    Set(ByVal modCrmMailing As Boolean)
      SetPropertyValue("ModCrmMailing", _modCrmMailing, modCrmMailing)
    End Set
  End Property

  Private _modCrmListovaPost As Boolean
  Public Property ModCrmListovaPost() As Boolean
    Get
      Return _modCrmListovaPost
    End Get
    Set(ByVal modCrmListovaPost As Boolean)
      SetPropertyValue("ModCrmListovaPost", _modCrmListovaPost, modCrmListovaPost)
    End Set
  End Property

  ''' <summary>
  ''' The last CRM module flag. Like the others, it defaults to False on a new record.
  ''' </summary>
  Private _modCrmNapOasis As Boolean
  Public Property ModCrmNapOasis() As Boolean
    Get
      Return _modCrmNapOasis
    End Get
    Set(ByVal modCrmNapOasis As Boolean)
      SetPropertyValue("ModCrmNapOasis", _modCrmNapOasis, modCrmNapOasis)
    End Set
  End Property

#End Region
#End Region

#Region "PRO"
  ''' <summary>
  ''' PRO repeats the CRM layout with its own enums, eTypLicenciePRO and eProTypLicApp.
  ''' </summary>
  Private _AppPro As Boolean
  Public Property AppPro() As Boolean
    Get
      Return _AppPro
    End Get
    Set(ByVal appPro As Boolean)
      SetPropertyValue("AppPro", _AppPro, appPro)
    End Set
  End Property

  Private _AppProVerDat As Integer
  Public Property AppProVerDat() As Integer
    Get
      Return _AppProVerDat
    End Get
    Set(ByVal appProVerDat As Integer)
      SetPropertyValue("AppProVerDat", _AppProVerDat, appProVerDat)
    End Set
  End Property

  Private _AppProDemo As Boolean
  Public Property AppProDemo() As Boolean
    Get
      Return _AppProDemo
    End Get
    Set(ByVal appProDemo As Boolean)
      SetPropertyValue("AppProDemo", _AppProDemo, appProDemo)
    End Set
  End Property

  Private _AppProPocet As Integer
  Public Property AppProPocet() As Integer
    Get
      Return _AppProPocet
    End Get
    Set(ByVal appProPocet As Integer)
      SetPropertyValue("AppProPocet", _AppProPocet, appProPocet)
    End Set
  End Property

  ''' <summary>
  ''' The setter parameter is named Value here instead of repeating the property name. This makes no
  ''' difference to what is stored.
  ''' </summary>
  Private _AppProLimit As Integer
  Public Property AppProLimit() As Integer
    Get
      Return _AppProLimit
    End Get
    Set(ByVal Value As Integer)
      SetPropertyValue("AppProLimit", _AppProLimit, Value)
    End Set
  End Property

  Private _AppProLicencia As eTypLicenciePRO
  Public Property AppProLicencia() As eTypLicenciePRO
    Get
      Return _AppProLicencia
    End Get
    Set(ByVal appProLicencia As eTypLicenciePRO)
      SetPropertyValue("AppProLicencia", _AppProLicencia, appProLicencia)
    End Set
  End Property

  Private _AppProTyp As eProTypLicApp
  Public Property AppProTyp() As eProTypLicApp
    Get
      Return _AppProTyp
    End Get
    Set(ByVal AppProTyp As eProTypLicApp)
      SetPropertyValue("AppProTyp", _AppProTyp, AppProTyp)
    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The PRO module flags are stored independently of AppPro. PRO has modules that CRM lacks, such
  ''' as Procesy, OOPP, Zmluvy, Skolenia and Vytazovanie.
  ''' </summary>
  Private _modProOrganizacia As Boolean
  Public Property ModProOrganizacia() As Boolean
    Get
      Return _modProOrganizacia
    End Get
    Set(ByVal modProOrganizacia As Boolean)
      SetPropertyValue("ModProOrganizacia", _modProOrganizacia, modProOrganizacia)
    End Set
  End Property

  Private _ModProOsoby As Boolean
  Public Property ModProOsoby() As Boolean
    Get
      Return _ModProOsoby
    End Get
    Set(ByVal modProOsoby As Boolean)

      SetPropertyValue("ModProOsoby", _ModProOsoby, modProOsoby)

    End Set
  End Property

  Private _modProPrevadzky As Boolean
  Public Property ModProPrevadzky() As Boolean
    Get
      Return _modProPrevadzky
    End Get
    Set(ByVal modProPrevadzky As Boolean)
      SetPropertyValue("ModProPrevadzky", _modProPrevadzky, modProPrevadzky)
    End Set
  End Property

  Private _modProKontaktneCisla As Boolean
  Public Property ModProKontaktneCisla() As Boolean
    Get
      Return _modProKontaktneCisla
    End Get
    Set(ByVal modProKontaktneCisla As Boolean)
      SetPropertyValue("ModProKontaktneCisla", _modProKontaktneCisla, modProKontaktneCisla)
    End Set
  End Property

  Private _modProKalendar As Boolean
  Public Property ModProKalendar() As Boolean
    Get
      Return _modProKalendar
    End Get
    Set(ByVal modProKalendar As Boolean)
      SetPropertyValue("ModProKalendar", _modProKalendar, modProKalendar)

    End Set
  End Property

  Private _modProObchodnePripady As Boolean
  Public Property ModProObchodnePripady() As Boolean
    Get
      Return _modProObchodnePripady
    End Get
    Set(ByVal modProObchodnePripady As Boolean)
      SetPropertyValue("ModProObchodnePripady", _modProObchodnePripady, modProObchodnePripady)
    End Set
  End Property

  Private _modProServisnePripady As Boolean
  Public Property ModProServisnePripady() As Boolean
    Get
      Return _modProServisnePripady
    End Get
    Set(ByVal modProServisnePripady As Boolean)
      SetPropertyValue("ModProServisnePripady", _modProServisnePripady, modProServisnePripady)
    End Set
  End Property

  Private _modProProjekty As Boolean
  Public Property ModProProjekty() As Boolean
    Get
      Return _modProProjekty
    End Get
    Set(ByVal modProProjekty As Boolean)
      SetPropertyValue("ModProProjekty", _modProProjekty, modProProjekty)
    End Set
  End Property

  Private _modProSchvalovanie As Boolean
  Public Property ModProSchvalovanie() As Boolean
    Get
      Return _modProSchvalovanie
    End Get
    Set(ByVal modProSchvalovanie As Boolean)
      SetPropertyValue("ModProSchvalovanie", _modProSchvalovanie, modProSchvalovanie)
    End Set
  End Property

  Private _modProReklamacie As Boolean
  Public Property ModProReklamacie() As Boolean
    Get
      Return _modProReklamacie
    End Get
    Set(ByVal modProReklamacie As Boolean)
      SetPropertyValue("ModProReklamacie", _modProReklamacie, modProReklamacie)
    End Set
  End Property

  Private _modProZakazky As Boolean
  Public Property ModProZakazky() As Boolean
    Get
      Return _modProZakazky
    End Get
    Set(ByVal modProZakazky As Boolean)
      SetPropertyValue("ModProZakazky", _modProZakazky, modProZakazky)
    End Set
  End Property

  Private _modProUlohy As Boolean
  Public Property ModProUlohy() As Boolean
    Get
      Return _modProUlohy
    End Get
    Set(ByVal modProUlohy As Boolean)
      SetPropertyValue("ModProUlohy", _modProUlohy, modProUlohy)
    End Set
  End Property

  Private _modProCentrum As Boolean
  Public Property ModProCentrum() As Boolean
    Get
      Return _modProCentrum
    End Get
    Set(ByVal modProCentrum As Boolean)
      SetPropertyValue("ModProCentrum", _modProCentrum, modProCentrum)
    End Set
  End Property

  Private _modProZariadenia As Boolean
  Public Property ModProZariadenia() As Boolean
    Get
      Return _modProZariadenia
    End Get
    Set(ByVal modProZariadenia As Boolean)
      SetPropertyValue("ModProZariadenia", _modProZariadenia, modProZariadenia)
    End Set
  End Property
  ''' <summary>
  ''' Declared without a blank line between it and its neighbours. It behaves like every other PRO
  ''' module flag.
  ''' </summary>
  Private _modProProcesy As Boolean
  Public Property ModProProcesy() As Boolean
    Get
      Return _modProProcesy
    End Get
    Set(ByVal modProProcesy As Boolean)
      SetPropertyValue("ModProProcesy", _modProProcesy, modProProcesy)
    End Set
  End Property
  Private _modProSpravy As Boolean
  Public Property ModProSpravy() As Boolean
    Get
      Return _modProSpravy
    End Get
    Set(ByVal modProSpravy As Boolean)
      SetPropertyValue("ModProSpravy", _modProSpravy, modProSpravy)
    End Set
  End Property

  Private _modProDokumenty As Boolean
  Public Property ModProDokumenty() As Boolean
    Get
      Return _modProDokumenty
    End Get
    Set(ByVal modProDokumenty As Boolean)
      SetPropertyValue("ModProDokumenty", _modProDokumenty, modProDokumenty)
    End Set
  End Property

  Private _modProOOPP As Boolean
  Public Property ModProOOPP() As Boolean
    Get
      Return _modProOOPP
    End Get
    Set(ByVal modProOOPP As Boolean)
      SetPropertyValue("ModProOOPP", _modProOOPP, modProOOPP)
    End Set
  End Property

  Private _modProZmluvy As Boolean
  Public Property ModProZmluvy() As Boolean
    Get
      Return _modProZmluvy
    End Get
    Set(ByVal modProZmluvy As Boolean)
      SetPropertyValue("ModProZmluvy", _modProZmluvy, modProZmluvy)
    End Set
  End Property

  Private _modProMailing As Boolean
  Public Property ModProMailing() As Boolean
    Get
      Return _modProMailing
    End Get
    Set(ByVal modProMailing As Boolean)
      SetPropertyValue("ModProMailing", _modProMailing, modProMailing)
    End Set
  End Property

  Private _modProSkolenia As Boolean
  Public Property ModProSkolenia() As Boolean
    Get
      Return _modProSkolenia
    End Get
    Set(ByVal modProSkolenia As Boolean)
      SetPropertyValue("ModProSkolenia", _modProSkolenia, modProSkolenia)
    End Set
  End Property

  Private _modProListovaPost As Boolean
  Public Property ModProListovaPost() As Boolean
    Get
      Return _modProListovaPost
    End Get
    Set(ByVal modProListovaPost As Boolean)
      SetPropertyValue("ModProListovaPost", _modProListovaPost, modProListovaPost)
    End Set
  End Property

  Private _modProVytazovanie As Boolean
  Public Property ModProVytazovanie() As Boolean
    Get
      Return _modProVytazovanie
    End Get
    Set(ByVal modProVytazovanie As Boolean)
      SetPropertyValue("ModProVytazovanie", _modProVytazovanie, modProVytazovanie)
    End Set
  End Property

  Private _modProNapOasis As Boolean
  Public Property ModProNapOasis() As Boolean
    Get
      Return _modProNapOasis
    End Get
    Set(ByVal modProNapOasis As Boolean)
      SetPropertyValue("ModProNapOasis", _modProNapOasis, modProNapOasis)
    End Set
  End Property

#End Region

#End Region

#Region "CMMS"

  ''' <summary>
  ''' CMMS has the licence fields but no module flags in this class.
  ''' </summary>
  Private _AppCmms As Boolean
  Public Property AppCmms() As Boolean
    Get
      Return _AppCmms
    End Get
    Set(ByVal appCmms As Boolean)
      SetPropertyValue("AppCmms", _AppCmms, appCmms)
    End Set
  End Property

  Private _AppCmmsVerDat As Integer
  Public Property AppCmmsVerDat() As Integer
    Get
      Return _AppCmmsVerDat
    End Get
    Set(ByVal appCmmsVerDat As Integer)
      SetPropertyValue("AppCmmsVerDat", _AppCmmsVerDat, appCmmsVerDat)
    End Set
  End Property

  Private _AppCmmsDemo As Boolean
  Public Property AppCmmsDemo() As Boolean
    Get
      Return _AppCmmsDemo
    End Get
    Set(ByVal appCmmsDemo As Boolean)
      SetPropertyValue("AppCmmsDemo", _AppCmmsDemo, appCmmsDemo)
    End Set
  End Property

  Private _AppCmmsPocet As Integer
  Public Property AppCmmsPocet() As Integer
    Get
      Return _AppCmmsPocet
    End Get
    Set(ByVal appCmmsPocet As Integer)
      SetPropertyValue("AppCmmsPocet", _AppCmmsPocet, appCmmsPocet)
    End Set
  End Property

  Private _appCmmsLimit As Integer
  Public Property AppCmmsLimit() As Integer
    Get
      Return _appCmmsLimit
    End Get
    Set(ByVal appCmmsLimit As Integer)
      SetPropertyValue("AppCmmsLimit", _appCmmsLimit, appCmmsLimit)
    End Set
  End Property

  ''' <summary>
  ''' Uses eTypLicencieCMMS for the licence, and the following property uses eCmmsTypLicApp for the
  ''' type.
  ''' </summary>
  Private _AppCmmsLicencia As eTypLicencieCMMS
  Public Property AppCmmsLicencia() As eTypLicencieCMMS
    Get
      Return _AppCmmsLicencia
    End Get
    Set(ByVal appCmmsLicencia As eTypLicencieCMMS)
      SetPropertyValue("AppCmmsLicencia", _AppCmmsLicencia, appCmmsLicencia)
    End Set
  End Property
  Private _AppCmmsTyp As eCmmsTypLicApp
  Public Property AppCmmsTyp() As eCmmsTypLicApp
    Get
      Return _AppCmmsTyp
    End Get
    Set(ByVal AppCmmsTyp As eCmmsTypLicApp)
      SetPropertyValue("AppCmmsTyp", _AppCmmsTyp, AppCmmsTyp)
    End Set
  End Property

#End Region
#Region "VTZ"
  ''' <summary>
  ''' VTZ has the usual App, VerDat and Demo fields, but its count and type appear twice, in an
  ''' older form and an N form.
  ''' </summary>
  Private _AppVtz As Boolean
  Public Property AppVtz() As Boolean
    Get
      Return _AppVtz
    End Get
    Set(ByVal appVtz As Boolean)
      SetPropertyValue("AppVtz", _AppVtz, appVtz)
    End Set
  End Property

  Private _AppVtzVerDat As Integer
  Public Property AppVtzVerDat() As Integer
    Get
      Return _AppVtzVerDat
    End Get
    Set(ByVal appVtzVerDat As Integer)

      SetPropertyValue("AppVtzVerDat", _AppVtzVerDat, appVtzVerDat)

    End Set
  End Property

  Private _AppVtzDemo As Boolean
  Public Property AppVtzDemo() As Boolean
    Get
      Return _AppVtzDemo
    End Get
    Set(ByVal appVtzDemo As Boolean)

      SetPropertyValue("AppVtzDemo", _AppVtzDemo, appVtzDemo)

    End Set
  End Property

  ''' <summary>
  ''' Uses the VTZ-specific licence enum. The value is stored as given, without checking it against
  ''' AppVtz.
  ''' </summary>
  Private _AppVtzLicencia As eTypLicencieVTZ
  Public Property AppVtzLicencia() As eTypLicencieVTZ
    Get
      Return _AppVtzLicencia
    End Get
    Set(ByVal appVtzLicencia As eTypLicencieVTZ)

      SetPropertyValue("AppVtzLicencia", _AppVtzLicencia, appVtzLicencia)

    End Set
  End Property

  Private _AppVtzTyp As eVtzTypLicApp
  Public Property AppVtzTyp() As eVtzTypLicApp
    Get
      Return _AppVtzTyp
    End Get
    Set(ByVal AppVtzTyp As eVtzTypLicApp)

      SetPropertyValue("AppVtzTyp", _AppVtzTyp, AppVtzTyp)

    End Set
  End Property

  ''' <summary>
  ''' AppVtzTypN and AppVtzPocetN sit beside AppVtzTyp and AppVtzPocet but use different types: an
  ''' eVtzTypLicAppN enum and a plain Integer. They are separate columns, and nothing here keeps
  ''' each pair in step.
  ''' </summary>
  Private _appVtzTypN As eVtzTypLicAppN
  Public Property AppVtzTypN() As eVtzTypLicAppN
    Get
      Return _appVtzTypN
    End Get
    Set(ByVal value As eVtzTypLicAppN)
      SetPropertyValue("AppVtzTypN", _appVtzTypN, value)
    End Set
  End Property

  Private _appVtzPocetN As Integer
  Public Property AppVtzPocetN() As Integer
    Get
      Return _appVtzPocetN
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("AppVtzPocetN", _appVtzPocetN, value)
    End Set
  End Property

  ''' <summary>
  ''' Unlike most blocks, the user count here is the enum ePocetPouzivatelovVTZ, not an Integer.
  ''' </summary>
  Private _AppVtzPocet As ePocetPouzivatelovVTZ
  Public Property AppVtzPocet() As ePocetPouzivatelovVTZ
    Get
      Return _AppVtzPocet
    End Get
    Set(ByVal appVtzPocet As ePocetPouzivatelovVTZ)

      SetPropertyValue("AppVtzPocet", _AppVtzPocet, appVtzPocet)

    End Set
  End Property

  Private _appVtzLimit As Integer
  Public Property AppVtzLimit() As Integer
    Get
      Return _appVtzLimit
    End Get
    Set(ByVal appVtzLimit As Integer)
      SetPropertyValue("AppVtzLimit", _appVtzLimit, appVtzLimit)
    End Set
  End Property

  ''' <summary>
  ''' A second limit beside AppVtzLimit, stored independently. The two are never combined in this
  ''' class.
  ''' </summary>
  Private _appVtzLimitZar As Integer
  Public Property AppVtzLimitZar() As Integer
    Get
      Return _appVtzLimitZar
    End Get
    Set(ByVal appVtzLimitZar As Integer)
      SetPropertyValue("AppVtzLimitZar", _appVtzLimitZar, appVtzLimitZar)
    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The VTZ module switches are plain stored flags, independent of AppVtz.
  ''' </summary>
  Private _modVtzOrganizacia As Boolean
  Public Property ModVtzOrganizacia() As Boolean
    Get
      Return _modVtzOrganizacia
    End Get

    Set(ByVal modVtzOrganizacia As Boolean)
      SetPropertyValue("ModVtzOrganizacia", _modVtzOrganizacia, modVtzOrganizacia)

    End Set
  End Property

  Private _modVtzZariadenia As Boolean
  Public Property ModVtzZariadenia() As Boolean
    Get
      Return _modVtzZariadenia
    End Get

    Set(ByVal modVtzZariadenia As Boolean)
      SetPropertyValue("ModVtzZariadenia", _modVtzZariadenia, modVtzZariadenia)

    End Set
  End Property

  Private _modVtzPrehliadky As Boolean
  Public Property ModVtzPrehliadky() As Boolean
    Get
      Return _modVtzPrehliadky
    End Get

    Set(ByVal modVtzPrehliadky As Boolean)
      SetPropertyValue("ModVtzPrehliadky", _modVtzPrehliadky, modVtzPrehliadky)

    End Set
  End Property

  Private _modVtzPoruchy As Boolean
  Public Property ModVtzPoruchy() As Boolean
    Get
      Return _modVtzPoruchy
    End Get

    Set(ByVal modVtzPoruchy As Boolean)
      SetPropertyValue("ModVtzPoruchy", _modVtzPoruchy, modVtzPoruchy)

    End Set
  End Property

  Private _modVtzMerania As Boolean
  Public Property ModVtzMerania() As Boolean
    Get
      Return _modVtzMerania
    End Get

    Set(ByVal modVtzMerania As Boolean)
      SetPropertyValue("ModVtzMerania", _modVtzMerania, modVtzMerania)

    End Set
  End Property

  ''' <summary>
  ''' Uses a parameter named Value, so no shadowing applies. It is stored the same way as the other
  ''' VTZ module flags.
  ''' </summary>
  Private _modVtzNedostatky As Boolean
  Public Property ModVtzNedostatky() As Boolean
    Get
      Return _modVtzNedostatky
    End Get

    Set(ByVal Value As Boolean)
      SetPropertyValue("ModVtzNedostatky", _modVtzNedostatky, Value)

    End Set
  End Property

  Private _modVtzRevizneSpravy As Boolean
  Public Property ModVtzRevizneSpravy() As Boolean
    Get
      Return _modVtzRevizneSpravy
    End Get
    Set(ByVal value As Boolean)

      SetPropertyValue("ModVtzRevizneSpravy", _modVtzRevizneSpravy, value)
    End Set
  End Property

  Private _modVtzSkolenia As Boolean
  Public Property ModVtzSkolenia() As Boolean
    Get
      Return _modVtzSkolenia
    End Get
    Set(ByVal Value As Boolean)
      SetPropertyValue("ModVtzSkolenia", _modVtzSkolenia, Value)

    End Set
  End Property

#End Region

#End Region
#Region "UTZ"

  ''' <summary>
  ''' UTZ follows the VTZ layout, with an enum user count and a separate device limit, but has no N
  ''' variants.
  ''' </summary>
  Private _AppUtz As Boolean
  Public Property AppUtz() As Boolean
    Get
      Return _AppUtz
    End Get
    Set(ByVal appUtz As Boolean)

      SetPropertyValue("AppUtz", _AppUtz, appUtz)

    End Set
  End Property

  Private _AppUtzVerDat As Integer
  Public Property AppUtzVerDat() As Integer
    Get
      Return _AppUtzVerDat
    End Get
    Set(ByVal appUtzVerDat As Integer)

      SetPropertyValue("AppUtzVerDat", _AppUtzVerDat, appUtzVerDat)

    End Set
  End Property

  Private _AppUtzDemo As Boolean
  Public Property AppUtzDemo() As Boolean
    Get
      Return _AppUtzDemo
    End Get
    Set(ByVal appUtzDemo As Boolean)

      SetPropertyValue("AppUtzDemo", _AppUtzDemo, appUtzDemo)

    End Set
  End Property

  Private _AppUtzLicencia As eTypLicencieUTZ
  Public Property AppUtzLicencia() As eTypLicencieUTZ
    Get
      Return _AppUtzLicencia
    End Get
    Set(ByVal appUtzLicencia As eTypLicencieUTZ)

      SetPropertyValue("AppUtzLicencia", _AppUtzLicencia, appUtzLicencia)

    End Set
  End Property

  Private _AppUtzTyp As eUtzTypLicApp
  Public Property AppUtzTyp() As eUtzTypLicApp
    Get
      Return _AppUtzTyp
    End Get
    Set(ByVal AppUtzTyp As eUtzTypLicApp)

      SetPropertyValue("AppUtzTyp", _AppUtzTyp, AppUtzTyp)

    End Set
  End Property

  ''' <summary>
  ''' Holds an ePocetPouzivatelovUTZ enum value rather than an Integer count.
  ''' </summary>
  Private _AppUtzPocet As ePocetPouzivatelovUTZ
  Public Property AppUtzPocet() As ePocetPouzivatelovUTZ
    Get
      Return _AppUtzPocet
    End Get
    Set(ByVal appUtzPocet As ePocetPouzivatelovUTZ)

      SetPropertyValue("AppUtzPocet", _AppUtzPocet, appUtzPocet)

    End Set
  End Property

  Private _appUtzLimit As Integer
  Public Property AppUtzLimit() As Integer
    Get
      Return _appUtzLimit
    End Get
    Set(ByVal appUtzLimit As Integer)

      SetPropertyValue("AppUtzLimit", _appUtzLimit, appUtzLimit)

    End Set
  End Property

  ''' <summary>
  ''' Stored beside AppUtzLimit, with no relation enforced between the two.
  ''' </summary>
  Private _appUtzLimitZar As Integer
  Public Property AppUtzLimitZar() As Integer
    Get
      Return _appUtzLimitZar
    End Get
    Set(ByVal appUtzLimitZar As Integer)

      SetPropertyValue("AppUtzLimitZar", _appUtzLimitZar, appUtzLimitZar)

    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The UTZ module switches are plain stored flags. There are four of them, and they are not tied
  ''' to AppUtz.
  ''' </summary>
  Private _modUtzOrganizacia As Boolean
  Public Property ModUtzOrganizacia() As Boolean
    Get
      Return _modUtzOrganizacia
    End Get

    Set(ByVal modUtzOrganizacia As Boolean)

      SetPropertyValue("ModUtzOrganizacia", _modUtzOrganizacia, modUtzOrganizacia)

    End Set
  End Property

  Private _modUtzZariadenia As Boolean
  Public Property ModUtzZariadenia() As Boolean
    Get
      Return _modUtzZariadenia
    End Get

    Set(ByVal modUtzZariadenia As Boolean)

      SetPropertyValue("ModUtzZariadenia", _modUtzZariadenia, modUtzZariadenia)

    End Set
  End Property

  Private _modUtzPrehliadky As Boolean
  Public Property ModUtzPrehliadky() As Boolean
    Get
      Return _modUtzPrehliadky
    End Get

    Set(ByVal modUtzPrehliadky As Boolean)

      SetPropertyValue("ModUtzPrehliadky", _modUtzPrehliadky, modUtzPrehliadky)

    End Set
  End Property

  Private _modUtzPoruchy As Boolean
  Public Property ModUtzPoruchy() As Boolean
    Get
      Return _modUtzPoruchy
    End Get

    Set(ByVal modUtzPoruchy As Boolean)

      SetPropertyValue("ModUtzPoruchy", _modUtzPoruchy, modUtzPoruchy)

    End Set
  End Property

#End Region

#End Region
#Region "ESC"

  ''' <summary>
  ''' ESC has no Typ property, and its module flags follow the licence enum directly instead of
  ''' sitting in a separate region.
  ''' </summary>
  Private _AppEsc As Boolean
  Public Property AppEsc() As Boolean
    Get
      Return _AppEsc
    End Get
    Set(ByVal AppEsc As Boolean)

      SetPropertyValue("AppEsc", _AppEsc, AppEsc)

    End Set
  End Property

  Private _AppEscVerDat As Integer
  Public Property AppEscVerDat() As Integer
    Get
      Return _AppEscVerDat
    End Get
    Set(ByVal AppEscVerDat As Integer)

      SetPropertyValue("AppEscVerDat", _AppEscVerDat, AppEscVerDat)

    End Set
  End Property

  Private _AppEscDemo As Boolean
  Public Property AppEscDemo() As Boolean
    Get
      Return _AppEscDemo
    End Get
    Set(ByVal AppEscDemo As Boolean)

      SetPropertyValue("AppEscDemo", _AppEscDemo, AppEscDemo)

    End Set
  End Property

  Private _AppEscPocet As Integer
  Public Property AppEscPocet() As Integer
    Get
      Return _AppEscPocet
    End Get
    Set(ByVal AppEscPocet As Integer)

      SetPropertyValue("AppEscPocet", _AppEscPocet, AppEscPocet)

    End Set
  End Property

  Private _appEscLimit As Integer
  Public Property AppEscLimit() As Integer
    Get
      Return _appEscLimit
    End Get
    Set(ByVal appEscLimit As Integer)
      SetPropertyValue("AppEscLimit", _appEscLimit, appEscLimit)
    End Set
  End Property

  Private _AppEscLicencia As eTypLicencieESC
  Public Property AppEscLicencia() As eTypLicencieESC
    Get
      Return _AppEscLicencia
    End Get
    Set(ByVal appEscLicencia As eTypLicencieESC)
      SetPropertyValue("AppEscLicencia", _AppEscLicencia, appEscLicencia)
    End Set
  End Property

  Private _ModEscOsoby As Boolean
  Public Property ModEscOsoby() As Boolean
    Get
      Return _ModEscOsoby
    End Get

    Set(ByVal modEscOsoby As Boolean)

      SetPropertyValue("ModEscOsoby", _ModEscOsoby, modEscOsoby)

    End Set
  End Property

  Private _modEscSluzCesty As Boolean
  Public Property ModEscSluzCesty() As Boolean
    Get
      Return _modEscSluzCesty
    End Get

    Set(ByVal modEscSluzCesty As Boolean)

      SetPropertyValue("ModEscSluzCesty", _modEscSluzCesty, modEscSluzCesty)

    End Set
  End Property

  ''' <summary>
  ''' Uses a parameter named value, unlike its neighbours. Storage is the same.
  ''' </summary>
  Private _ModEscVyctovanie As Boolean
  Public Property ModEscVyctovanie() As Boolean
    Get
      Return _ModEscVyctovanie
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ModEscVyctovanie", _ModEscVyctovanie, value)

    End Set
  End Property

#End Region
#Region "BI"

  ''' <summary>
  ''' BI has the full licence layout but only one module flag, ModBIPrehlady.
  ''' </summary>
  Private _AppBI As Boolean
  Public Property AppBI() As Boolean
    Get
      Return _AppBI
    End Get
    Set(ByVal AppBI As Boolean)

      SetPropertyValue("AppBI", _AppBI, AppBI)

    End Set
  End Property

  Private _AppBIVerDat As Integer
  Public Property AppBIVerDat() As Integer
    Get
      Return _AppBIVerDat
    End Get
    Set(ByVal AppBIVerDat As Integer)

      SetPropertyValue("AppBIVerDat", _AppBIVerDat, AppBIVerDat)

    End Set
  End Property

  Private _AppBIDemo As Boolean
  Public Property AppBIDemo() As Boolean
    Get
      Return _AppBIDemo
    End Get
    Set(ByVal AppBIDemo As Boolean)

      SetPropertyValue("AppBIDemo", _AppBIDemo, AppBIDemo)

    End Set
  End Property

  Private _AppBIPocet As Integer
  Public Property AppBIPocet() As Integer
    Get
      Return _AppBIPocet
    End Get
    Set(ByVal AppBIPocet As Integer)

      SetPropertyValue("AppBIPocet", _AppBIPocet, AppBIPocet)

    End Set
  End Property

  Private _appBILimit As Integer
  Public Property AppBILimit() As Integer
    Get
      Return _appBILimit
    End Get
    Set(ByVal appBILimit As Integer)

      SetPropertyValue("AppBILimit", _appBILimit, appBILimit)

    End Set
  End Property

  Private _AppBILicencia As eTypLicencieBI
  Public Property AppBILicencia() As eTypLicencieBI
    Get
      Return _AppBILicencia
    End Get
    Set(ByVal AppBILicencia As eTypLicencieBI)

      SetPropertyValue("AppBILicencia", _AppBILicencia, AppBILicencia)

    End Set
  End Property

  Private _AppBITyp As eBITypLicApp
  Public Property AppBITyp() As eBITypLicApp
    Get
      Return _AppBITyp
    End Get
    Set(ByVal AppBITyp As eBITypLicApp)

      SetPropertyValue("AppBITyp", _AppBITyp, AppBITyp)

    End Set
  End Property

  ''' <summary>
  ''' Blank lines inside the property do not affect behaviour. It is an ordinary stored flag.
  ''' </summary>
  Private _ModBIPrehlady As Boolean
  Public Property ModBIPrehlady() As Boolean

    Get
      Return _ModBIPrehlady

    End Get
    Set(ByVal ModBIPrehlady As Boolean)

      SetPropertyValue("ModBIPrehlady", _ModBIPrehlady, ModBIPrehlady)

    End Set
  End Property

#End Region
#Region "PAM"

  ''' <summary>
  ''' PAM lists Demo before VerDat and has no Typ property. Member order does not affect storage.
  ''' </summary>
  Private _AppPam As Boolean
  Public Property AppPam() As Boolean
    Get
      Return _AppPam
    End Get
    Set(ByVal AppPam As Boolean)

      SetPropertyValue("AppPam", _AppPam, AppPam)

    End Set
  End Property

  Private _AppPamDemo As Boolean
  Public Property AppPamDemo() As Boolean
    Get
      Return _AppPamDemo
    End Get
    Set(ByVal AppPamDemo As Boolean)

      SetPropertyValue("AppPamDemo", _AppPamDemo, AppPamDemo)

    End Set
  End Property

  Private _AppPamVerDat As Integer
  Public Property AppPamVerDat() As Integer
    Get
      Return _AppPamVerDat
    End Get
    Set(ByVal AppPamVerDat As Integer)

      SetPropertyValue("AppPamVerDat", _AppPamVerDat, AppPamVerDat)

    End Set
  End Property

  Private _AppPamPocet As Integer
  Public Property AppPamPocet() As Integer
    Get
      Return _AppPamPocet
    End Get
    Set(ByVal AppPamPocet As Integer)

      SetPropertyValue("AppPamPocet", _AppPamPocet, AppPamPocet)

    End Set
  End Property

  Private _appPamLimit As Integer
  Public Property AppPamLimit() As Integer
    Get
      Return _appPamLimit
    End Get
    Set(ByVal appPamLimit As Integer)

      SetPropertyValue("AppPamLimit", _appPamLimit, appPamLimit)

    End Set
  End Property

  Private _AppPamLicencia As eTypLicenciePam
  Public Property AppPamLicencia() As eTypLicenciePam
    Get
      Return _AppPamLicencia
    End Get
    Set(ByVal AppPamLicencia As eTypLicenciePam)

      SetPropertyValue("AppPamLicencia", _AppPamLicencia, AppPamLicencia)

    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The PAM module switches are plain stored flags, not tied to AppPam.
  ''' </summary>
  Private _ModPamPracPomery As Boolean
  Public Property ModPamPracPomery() As Boolean
    Get
      Return _ModPamPracPomery
    End Get
    Set(ByVal modPamPracPomery As Boolean)

      SetPropertyValue("ModPamPracPomery", _ModPamPracPomery, modPamPracPomery)

    End Set
  End Property

  Private _ModPamDochadzky As Boolean
  Public Property ModPamDochadzky() As Boolean
    Get
      Return _ModPamDochadzky
    End Get
    Set(ByVal modPamDochadzky As Boolean)

      SetPropertyValue("ModPamDochadzky", _ModPamDochadzky, modPamDochadzky)

    End Set
  End Property

  Private _modPamFinPrispStrava As Boolean
  Public Property ModPamFinPrispStrava() As Boolean
    Get
      Return _modPamFinPrispStrava
    End Get
    Set(ByVal modPamFinPrispStrava As Boolean)
      SetPropertyValue("ModPamFinPrispStrava", _modPamFinPrispStrava, modPamFinPrispStrava)
    End Set
  End Property

#End Region
#End Region
#Region "ESW"
  ''' <summary>
  ''' ESW has the licence layout without a Typ property and has a single module flag.
  ''' </summary>
  Private _AppEsw As Boolean
  Public Property AppEsw() As Boolean
    Get
      Return _AppEsw
    End Get
    Set(ByVal AppEsw As Boolean)
      SetPropertyValue("AppEsw", _AppEsw, AppEsw)
    End Set
  End Property

  Private _AppEswVerDat As Integer
  Public Property AppEswVerDat() As Integer
    Get
      Return _AppEswVerDat
    End Get
    Set(ByVal AppEswVerDat As Integer)
      SetPropertyValue("AppEswVerDat", _AppEswVerDat, AppEswVerDat)
    End Set
  End Property

  Private _AppEswDemo As Boolean
  Public Property AppEswDemo() As Boolean
    Get
      Return _AppEswDemo
    End Get
    Set(ByVal AppEswDemo As Boolean)
      SetPropertyValue("AppEswDemo", _AppEswDemo, AppEswDemo)
    End Set
  End Property

  Private _AppEswPocet As Integer
  Public Property AppEswPocet() As Integer
    Get
      Return _AppEswPocet
    End Get
    Set(ByVal AppEswPocet As Integer)
      SetPropertyValue("AppEswPocet", _AppEswPocet, AppEswPocet)
    End Set
  End Property

  Private _appEswLimit As Integer
  Public Property AppEswLimit() As Integer
    Get
      Return _appEswLimit
    End Get
    Set(ByVal appEswLimit As Integer)

      SetPropertyValue("AppEswLimit", _appEswLimit, appEswLimit)

    End Set
  End Property

  Private _AppEswLicencia As eTypLicencieEsw
  Public Property AppEswLicencia() As eTypLicencieEsw
    Get
      Return _AppEswLicencia
    End Get
    Set(ByVal AppEswLicencia As eTypLicencieEsw)
      SetPropertyValue("AppEswLicencia", _AppEswLicencia, AppEswLicencia)
    End Set
  End Property

  ''' <summary>
  ''' The only ESW module flag. It defaults to False on a new record.
  ''' </summary>
  Private _ModEswKluc As Boolean
  Public Property ModEswKluc() As Boolean
    Get
      Return _ModEswKluc
    End Get

    Set(ByVal modEswKluc As Boolean)

      SetPropertyValue("ModEswKluc", _ModEswKluc, modEswKluc)

    End Set
  End Property

#End Region
#Region "SHOP"

  ''' <summary>
  ''' The backing field _AppShop differs in case from the property AppSHOP. Change tracking depends
  ''' only on the string "AppSHOP", which matches the property name.
  ''' </summary>
  Private _AppShop As Boolean
  Public Property AppSHOP() As Boolean
    Get
      Return _AppShop
    End Get
    Set(ByVal appShop As Boolean)

      SetPropertyValue("AppSHOP", _AppShop, appShop)

    End Set
  End Property

  Private _AppSHOPVerDat As Integer
  Public Property AppSHOPVerDat() As Integer
    Get
      Return _AppSHOPVerDat
    End Get
    Set(ByVal appSHOPVerDat As Integer)

      SetPropertyValue("AppSHOPVerDat", _AppSHOPVerDat, appSHOPVerDat)

    End Set
  End Property

  Private _AppSHOPDemo As Boolean
  Public Property AppSHOPDemo() As Boolean
    Get
      Return _AppSHOPDemo
    End Get
    Set(ByVal appSHOPDemo As Boolean)

      SetPropertyValue("AppSHOPDemo", _AppSHOPDemo, appSHOPDemo)

    End Set
  End Property

  Private _AppSHOPPocet As Integer
  Public Property AppSHOPPocet() As Integer
    Get
      Return _AppSHOPPocet
    End Get
    Set(ByVal appSHOPPocet As Integer)

      SetPropertyValue("AppSHOPPocet", _AppSHOPPocet, appSHOPPocet)

    End Set
  End Property

  ''' <summary>
  ''' SHOP declares Typ after Pocet rather than after Licencia. Declaration order does not matter to
  ''' XPO.
  ''' </summary>
  Private _AppSHOPTyp As eSHOPTypLicApp
  Public Property AppSHOPTyp() As eSHOPTypLicApp
    Get
      Return _AppSHOPTyp
    End Get
    Set(ByVal appSHOPTyp As eSHOPTypLicApp)

      SetPropertyValue("AppSHOPTyp", _AppSHOPTyp, appSHOPTyp)

    End Set
  End Property

  Private _appSHOPLimit As Integer
  Public Property AppSHOPLimit() As Integer
    Get
      Return _appSHOPLimit
    End Get
    Set(ByVal appSHOPLimit As Integer)

      SetPropertyValue("AppSHOPLimit", _appSHOPLimit, appSHOPLimit)

    End Set
  End Property

  Private _AppSHOPLicencia As eTypLicencieSHOP
  Public Property AppSHOPLicencia() As eTypLicencieSHOP
    Get
      Return _AppSHOPLicencia
    End Get
    Set(ByVal appSHOPLicencia As eTypLicencieSHOP)

      SetPropertyValue("AppSHOPLicencia", _AppSHOPLicencia, appSHOPLicencia)

    End Set
  End Property

#Region "Moduly"

  ''' <summary>
  ''' The SHOP module switches are two plain stored flags.
  ''' </summary>
  Private _ModSHOPZakaznickeKarty As Boolean
  Public Property ModSHOPZakaznickeKarty() As Boolean
    Get
      Return _ModSHOPZakaznickeKarty
    End Get
    Set(ByVal modSHOPZakaznickeKarty As Boolean)

      SetPropertyValue("ModSHOPZakaznickeKarty", _ModSHOPZakaznickeKarty, modSHOPZakaznickeKarty)

    End Set
  End Property

  Private _ModSHOPZamestnanci As Boolean
  Public Property ModSHOPZamestnanci() As Boolean
    Get
      Return _ModSHOPZamestnanci
    End Get
    Set(ByVal modSHOPZamestnanci As Boolean)

      SetPropertyValue("ModSHOPZamestnanci", _ModSHOPZamestnanci, modSHOPZamestnanci)

    End Set
  End Property


#End Region
#End Region
#Region "MELVAVEL"

  ''' <summary>
  ''' MELVAVEL has the full licence layout followed by two module flags.
  ''' </summary>
  Private _AppMELVAVEL As Boolean
  Public Property AppMELVAVEL() As Boolean
    Get
      Return _AppMELVAVEL
    End Get
    Set(ByVal appMELVAVEL As Boolean)

      SetPropertyValue("AppMELVAVEL", _AppMELVAVEL, appMELVAVEL)

    End Set
  End Property

  Private _AppMELVAVELVerDat As Integer
  Public Property AppMELVAVELVerDat() As Integer
    Get
      Return _AppMELVAVELVerDat
    End Get
    Set(ByVal appMELVAVELVerDat As Integer)

      SetPropertyValue("AppMELVAVELVerDat", _AppMELVAVELVerDat, appMELVAVELVerDat)

    End Set
  End Property

  Private _AppMELVAVELDemo As Boolean
  Public Property AppMELVAVELDemo() As Boolean
    Get
      Return _AppMELVAVELDemo
    End Get
    Set(ByVal appMELVAVELDemo As Boolean)

      SetPropertyValue("AppMELVAVELDemo", _AppMELVAVELDemo, appMELVAVELDemo)

    End Set
  End Property

  Private _AppMELVAVELPocet As Integer
  Public Property AppMELVAVELPocet() As Integer
    Get
      Return _AppMELVAVELPocet
    End Get
    Set(ByVal appMELVAVELPocet As Integer)

      SetPropertyValue("AppMELVAVELPocet", _AppMELVAVELPocet, appMELVAVELPocet)

    End Set
  End Property

  Private _appMELVAVELLimit As Integer
  Public Property AppMELVAVELLimit() As Integer
    Get
      Return _appMELVAVELLimit
    End Get
    Set(ByVal appMELVAVELLimit As Integer)

      SetPropertyValue("AppMELVAVELLimit", _appMELVAVELLimit, appMELVAVELLimit)

    End Set
  End Property

  Private _AppMELVAVELLicencia As eTypLicencieMELVAVEL
  Public Property AppMELVAVELLicencia() As eTypLicencieMELVAVEL
    Get
      Return _AppMELVAVELLicencia
    End Get
    Set(ByVal appMELVAVELLicencia As eTypLicencieMELVAVEL)

      SetPropertyValue("AppMELVAVELLicencia", _AppMELVAVELLicencia, appMELVAVELLicencia)

    End Set
  End Property

  ''' <summary>
  ''' The field is spelled _AppMelvavelTyp, while the property and the tracked name are
  ''' AppMELVAVELTyp.
  ''' </summary>
  Private _AppMelvavelTyp As eMELVAVELTypLicApp
  Public Property AppMELVAVELTyp() As eMELVAVELTypLicApp
    Get
      Return _AppMelvavelTyp
    End Get
    Set(ByVal AppMELVAVELTyp As eMELVAVELTypLicApp)

      SetPropertyValue("AppMELVAVELTyp", _AppMelvavelTyp, AppMELVAVELTyp)

    End Set
  End Property

  Private _ModMELVAVELOsoby As Boolean
  Public Property ModMELVAVELOsoby() As Boolean
    Get
      Return _ModMELVAVELOsoby
    End Get
    Set(ByVal modMELVAVELOsoby As Boolean)

      SetPropertyValue("ModMELVAVELOsoby", _ModMELVAVELOsoby, modMELVAVELOsoby)

    End Set
  End Property

  Private _ModMELVAVELPoplatky As Boolean
  Public Property ModMELVAVELPoplatky() As Boolean

    Get
      Return _ModMELVAVELPoplatky
    End Get
    Set(ByVal modMELVAVELPoplatky As Boolean)

      SetPropertyValue("ModMELVAVELPoplatky", _ModMELVAVELPoplatky, modMELVAVELPoplatky)

    End Set
  End Property
#End Region

#Region "FENREVEL"
  ''' <summary>
  ''' AppFENREVEL is one of the names OnChanged watches. Setting it to True also switches on
  ''' FenrevelModulyFaktury in the global settings.
  ''' </summary>
  Private _AppFENREVEL As Boolean
  Public Property AppFENREVEL() As Boolean
    Get
      Return _AppFENREVEL
    End Get
    Set(ByVal appFENREVEL As Boolean)

      SetPropertyValue("AppFENREVEL", _AppFENREVEL, appFENREVEL)

    End Set
  End Property

  Private _AppFENREVELVerDat As Integer
  Public Property AppFENREVELVerDat() As Integer
    Get
      Return _AppFENREVELVerDat
    End Get
    Set(ByVal appFENREVELVerDat As Integer)

      SetPropertyValue("AppFENREVELVerDat", _AppFENREVELVerDat, appFENREVELVerDat)

    End Set
  End Property

  Private _AppFENREVELDemo As Boolean
  Public Property AppFENREVELDemo() As Boolean
    Get
      Return _AppFENREVELDemo
    End Get
    Set(ByVal appFENREVELDemo As Boolean)

      SetPropertyValue("AppFENREVELDemo", _AppFENREVELDemo, appFENREVELDemo)

    End Set
  End Property

  Private _AppFENREVELPocet As Integer
  Public Property AppFENREVELPocet() As Integer
    Get
      Return _AppFENREVELPocet
    End Get
    Set(ByVal appFENREVELPocet As Integer)

      SetPropertyValue("AppFENREVELPocet", _AppFENREVELPocet, appFENREVELPocet)

    End Set
  End Property

  Private _appFENREVELLimit As Integer
  Public Property AppFENREVELLimit() As Integer
    Get
      Return _appFENREVELLimit
    End Get
    Set(ByVal appFENREVELLimit As Integer)

      SetPropertyValue("AppFENREVELLimit", _appFENREVELLimit, appFENREVELLimit)

    End Set
  End Property

  Private _AppFENREVELLicencia As eTypLicencieFENREVEL
  Public Property AppFENREVELLicencia() As eTypLicencieFENREVEL
    Get
      Return _AppFENREVELLicencia
    End Get
    Set(ByVal appFENREVELLicencia As eTypLicencieFENREVEL)

      SetPropertyValue("AppFENREVELLicencia", _AppFENREVELLicencia, appFENREVELLicencia)

    End Set
  End Property

  Private _AppFENREVELTyp As eFENREVELTypLicApp
  Public Property AppFENREVELTyp() As eFENREVELTypLicApp
    Get
      Return _AppFENREVELTyp
    End Get
    Set(ByVal appFENREVELTyp As eFENREVELTypLicApp)

      SetPropertyValue("AppFENREVELTyp", _AppFENREVELTyp, appFENREVELTyp)

    End Set
  End Property

  ''' <summary>
  ''' Not mirrored by OnChanged. Only AppFENREVEL switches on the Faktury setting, so toggling this
  ''' flag leaves the settings unchanged.
  ''' </summary>
  Private _ModFENREVELFaktury As Boolean
  Public Property ModFENREVELFaktury() As Boolean
    Get
      Return _ModFENREVELFaktury
    End Get
    Set(ByVal modFENREVELFaktury As Boolean)

      SetPropertyValue("ModFENREVELFaktury", _ModFENREVELFaktury, modFENREVELFaktury)

    End Set
  End Property
  Private _modFenrevelTrvaleOBJ As Boolean
  Public Property ModFenrevelTrvaleOBJ() As Boolean
    Get
      ' The condition reduces to Mini OrElse Nove24. When either is True, the stored field is
      ' returned. When both are False, the assigned value is ignored and a query over tDokladTyp
      ' in Uow returns True if any document type has TrvalaObjednavka. If() evaluates only the
      ' chosen branch, so the query runs only in that case, and then on every read.
      Return (If(Not (Not Fw.Base.Licencie.Mini AndAlso Not Nove24), _modFenrevelTrvaleOBJ, New XPQuery(Of tDokladTyp)(Uow).Where(Function(o) o.TrvalaObjednavka).Any()))
    End Get
    Set(ByVal Value As Boolean)
      ' Always stores the assigned value, even when the getter will not return it.
      SetPropertyValue("ModFenrevelTrvaleOBJ", _modFenrevelTrvaleOBJ, Value)
    End Set
  End Property
  ''' <summary>
  ''' Watched by OnChanged. Setting it to True also forces ModFENREVELVyroba to True and updates
  ''' both production settings.
  ''' </summary>
  Private _modFenrevelVyrobaRozsirena As Boolean
  Public Property ModFenrevelVyrobaRozsirena() As Boolean
    Get
      Return _modFenrevelVyrobaRozsirena
    End Get
    Set(ByVal modFenrevelVyrobaRozsirena As Boolean)

      SetPropertyValue("ModFenrevelVyrobaRozsirena", _modFenrevelVyrobaRozsirena, modFenrevelVyrobaRozsirena)

    End Set
  End Property

  ''' <summary>
  ''' Mirrored both ways into FenrevelModulyParametre on each change.
  ''' </summary>
  Private _modFENREVELParametre As Boolean
  Public Property ModFENREVELParametre() As Boolean
    Get
      Return _modFENREVELParametre
    End Get
    Set(ByVal modFENREVELParametre As Boolean)

      SetPropertyValue("ModFENREVELParametre", _modFENREVELParametre, modFENREVELParametre)

    End Set
  End Property

  ''' <summary>
  ''' Mirrored both ways into FenrevelModulyRozvozy on each change.
  ''' </summary>
  Private _modFENREVELRozvozy As Boolean
  Public Property ModFENREVELRozvozy() As Boolean
    Get
      Return _modFENREVELRozvozy
    End Get
    Set(ByVal modFENREVELRozvozy As Boolean)

      SetPropertyValue("ModFENREVELRozvozy", _modFENREVELRozvozy, modFENREVELRozvozy)

    End Set
  End Property
  Private _modFenrevelImportDocuX As Boolean
  Public Property ModFenrevelImportDocuX() As Boolean
    Get
      Return _modFenrevelImportDocuX
    End Get
    Set(ByVal modFenrevelImportDocuX As Boolean)

      SetPropertyValue("ModFenrevelImportDocuX", _modFenrevelImportDocuX, modFenrevelImportDocuX)

    End Set

  End Property
  ''' <summary>
  ''' Mirrored into FenrevelModulyBRILETOR. The name string must keep the mixed casing
  ''' "ModFenrevelBRILETOR" to match OnChanged.
  ''' </summary>
  Private _modFenrevelBRILETOR As Boolean
  Public Property ModFenrevelBRILETOR() As Boolean
    Get
      Return _modFenrevelBRILETOR
    End Get
    Set(ByVal modFenrevelBRILETOR As Boolean)

      SetPropertyValue("ModFenrevelBRILETOR", _modFenrevelBRILETOR, modFenrevelBRILETOR)

    End Set
  End Property
  ''' <summary>
  ''' Mirrored into FenrevelModulyViacnasobnePozicie on each change.
  ''' </summary>
  Private _modFENREVELViacSkladPozicie As Boolean
  Public Property ModFENREVELViacSkladPozicie() As Boolean
    Get
      Return _modFENREVELViacSkladPozicie
    End Get
    Set(ByVal modFENREVELViacSkladPozicie As Boolean)

      SetPropertyValue("ModFENREVELViacSkladPozicie", _modFENREVELViacSkladPozicie, modFENREVELViacSkladPozicie)

    End Set
  End Property

  ''' <summary>
  ''' A stored flag only. Its name does not appear in OnChanged.
  ''' </summary>
  Private _modOASMODO As Boolean
  Public Property ModOASMODO() As Boolean
    Get
      Return _modOASMODO
    End Get
    Set(ByVal modOASMODO As Boolean)

      SetPropertyValue("ModOASMODO", _modOASMODO, modOASMODO)

    End Set
  End Property

  Private _modFENREVELPrepravy As Boolean
  Public Property ModFENREVELPrepravy() As Boolean
    Get
      ' When Nove24 is False, this returns True whatever was stored; the stored value shows only
      ' when Nove24 is True. Example: storing False with Nove24 = False still reads True.
      Return If(Nove24, _modFENREVELPrepravy, True)
    End Get
    Set(ByVal modFENREVELPrepravy As Boolean)
      SetPropertyValue("ModFENREVELPrepravy", _modFENREVELPrepravy, modFENREVELPrepravy)

    End Set
  End Property

  ''' <summary>
  ''' Mirrored both ways into FenrevelModulySarze on each change.
  ''' </summary>
  Private _modFENREVELSarze As Boolean
  Public Property ModFENREVELSarze() As Boolean

    Get
      Return _modFENREVELSarze
    End Get
    Set(ByVal modFENREVELSarze As Boolean)

      SetPropertyValue("ModFENREVELSarze", _modFENREVELSarze, modFENREVELSarze)

    End Set
  End Property
  ''' <summary>
  ''' Mirrored both ways into FenrevelModulyVarianty on each change.
  ''' </summary>
  Private _modFENREVELVarianty As Boolean
  Public Property ModFENREVELVarianty() As Boolean
    Get
      Return _modFENREVELVarianty
    End Get
    Set(ByVal modFENREVELVarianty As Boolean)

      SetPropertyValue("ModFENREVELVarianty", _modFENREVELVarianty, modFENREVELVarianty)

    End Set
  End Property
  ''' <summary>
  ''' A stored flag only. It is not mirrored into the settings.
  ''' </summary>
  Private _ModFENREVELIndCennik As Boolean
  Public Property ModFENREVELIndCennik() As Boolean
    Get
      Return _ModFENREVELIndCennik
    End Get
    Set(ByVal modFENREVELIndCennik As Boolean)

      SetPropertyValue("ModFENREVELIndCennik", _ModFENREVELIndCennik, modFENREVELIndCennik)

    End Set
  End Property

  ''' <summary>
  ''' Watched by OnChanged, which also assigns it when the extended module is switched on. This
  ''' setter can therefore run as a side effect of setting ModFenrevelVyrobaRozsirena.
  ''' </summary>
  Private _modFENREVELVyroba As Boolean
  Public Property ModFENREVELVyroba() As Boolean
    Get
      Return _modFENREVELVyroba
    End Get
    Set(ByVal modFENREVELVyroba As Boolean)

      SetPropertyValue("ModFENREVELVyroba", _modFENREVELVyroba, modFENREVELVyroba)

    End Set
  End Property

  ''' <summary>
  ''' A stored flag only. It is not among the names OnChanged handles.
  ''' </summary>
  Private _ModFENREVELZberFA As Boolean
  Public Property ModFENREVELZberFA() As Boolean
    Get
      Return _ModFENREVELZberFA
    End Get
    Set(ByVal ModFENREVELZberFA As Boolean)

      SetPropertyValue("ModFENREVELZberFA", _ModFENREVELZberFA, ModFENREVELZberFA)

    End Set
  End Property

  ''' <summary>
  ''' Mirrored both ways into FenrevelModulyZapozicky on each change.
  ''' </summary>
  Private _modFENREVELZapozicky As Boolean
  Public Property ModFENREVELZapozicky() As Boolean
    Get
      Return _modFENREVELZapozicky
    End Get
    Set(ByVal modFENREVELZapozicky As Boolean)

      SetPropertyValue("ModFENREVELZapozicky", _modFENREVELZapozicky, modFENREVELZapozicky)

    End Set
  End Property

  ''' <summary>
  ''' A stored flag only. It does not reach the settings.
  ''' </summary>
  Private _modFENREVELUctovanie As Boolean
  Public Property ModFENREVELUctovanie() As Boolean
    Get
      Return _modFENREVELUctovanie
    End Get
    Set(ByVal modFENREVELUctovanie As Boolean)

      SetPropertyValue("ModFENREVELUctovanie", _modFENREVELUctovanie, modFENREVELUctovanie)

    End Set
  End Property

  ''' <summary>
  ''' A stored flag only, not mirrored into the settings.
  ''' </summary>
  Private _ModFENREVELVyrCisla As Boolean
  Public Property ModFENREVELVyrCisla() As Boolean
    Get
      Return _ModFENREVELVyrCisla
    End Get
    Set(ByVal ModFENREVELVyrCisla As Boolean)

      SetPropertyValue("ModFENREVELVyrCisla", _ModFENREVELVyrCisla, ModFENREVELVyrCisla)

    End Set
  End Property

#End Region

#Region "PU"
  ''' <summary>
  ''' Setting this to True triggers the PU defaults in OnChanged: missing accounts and document
  ''' kinds are looked up, and asset posting is switched on.
  ''' </summary>
  Private _AppPU As Boolean
  Public Property AppPU() As Boolean
    Get
      Return _AppPU
    End Get
    Set(ByVal appPU As Boolean)
      SetPropertyValue("AppPU", _AppPU, appPU)
    End Set
  End Property

  Private _AppPUVerDat As Integer
  Public Property AppPUVerDat() As Integer
    Get
      Return _AppPUVerDat
    End Get
    Set(ByVal appPUVerDat As Integer)

      SetPropertyValue("AppPUVerDat", _AppPUVerDat, appPUVerDat)

    End Set
  End Property

  Private _AppPUDemo As Boolean
  Public Property AppPUDemo() As Boolean
    Get
      Return _AppPUDemo
    End Get
    Set(ByVal appPUDemo As Boolean)

      SetPropertyValue("AppPUDemo", _AppPUDemo, appPUDemo)

    End Set
  End Property

  Private _AppPUPocet As Integer
  Public Property AppPUPocet() As Integer
    Get
      Return _AppPUPocet
    End Get
    Set(ByVal appPUPocet As Integer)

      SetPropertyValue("AppPUPocet", _AppPUPocet, appPUPocet)

    End Set
  End Property

  Private _appPULimit As Integer
  Public Property AppPULimit() As Integer
    Get
      Return _appPULimit
    End Get
    Set(ByVal appPULimit As Integer)

      SetPropertyValue("AppPULimit", _appPULimit, appPULimit)

    End Set
  End Property

  ''' <summary>
  ''' An Integer count kept beside ModApiTB. Nothing here checks it against that flag.
  ''' </summary>
  Private _appApiTbPocetUctov As Integer
  Public Property AppApiTbPocetUctov() As Integer
    Get
      Return _appApiTbPocetUctov
    End Get
    Set(ByVal appApiTbPocetUctov As Integer)

      SetPropertyValue("AppApiTbPocetUctov", _appApiTbPocetUctov, appApiTbPocetUctov)

    End Set
  End Property

  Private _AppPULicencia As eTypLicenciePU
  Public Property AppPULicencia() As eTypLicenciePU
    Get
      Return _AppPULicencia
    End Get
    Set(ByVal appPULicencia As eTypLicenciePU)

      SetPropertyValue("AppPULicencia", _AppPULicencia, appPULicencia)

    End Set
  End Property

  Private _AppPUTyp As ePUTypLicApp
  Public Property AppPUTyp() As ePUTypLicApp
    Get
      Return _AppPUTyp
    End Get
    Set(ByVal appPUTyp As ePUTypLicApp)

      SetPropertyValue("AppPUTyp", _AppPUTyp, appPUTyp)

    End Set
  End Property

  Private _ModPUPolozky As Boolean
  Public Property ModPUPolozky() As Boolean
    Get
      Return _ModPUPolozky
    End Get
    Set(ByVal modPUPolozky As Boolean)

      SetPropertyValue("ModPUPolozky", _ModPUPolozky, modPUPolozky)

    End Set
  End Property

  Private _ModPUKontVykaz As Boolean
  Public Property ModPUKontVykaz() As Boolean
    Get
      Return _ModPUKontVykaz
    End Get
    Set(ByVal modPUKontVykaz As Boolean)

      SetPropertyValue("ModPUKontVykaz", _ModPUKontVykaz, modPUKontVykaz)

    End Set
  End Property

  ''' <summary>
  ''' The last PU flag. It is stored only and not mirrored.
  ''' </summary>
  Private _modApiTB As Boolean
  Public Property ModApiTB() As Boolean
    Get
      Return _modApiTB
    End Get
    Set(ByVal modApiTB As Boolean)
      SetPropertyValue("ModApiTB", _modApiTB, modApiTB)
    End Set
  End Property

#End Region

#Region "JU"
  ''' <summary>
  ''' Setting this to True turns on JuModulyMajetok in the global settings through OnChanged.
  ''' </summary>
  Private _AppJU As Boolean
  Public Property AppJU() As Boolean
    Get
      Return _AppJU
    End Get
    Set(ByVal appJU As Boolean)
      SetPropertyValue("AppJU", _AppJU, appJU)
    End Set
  End Property

  Private _AppJUVerDat As Integer
  Public Property AppJUVerDat() As Integer
    Get
      Return _AppJUVerDat
    End Get
    Set(ByVal appJUVerDat As Integer)

      SetPropertyValue("AppJUVerDat", _AppJUVerDat, appJUVerDat)

    End Set
  End Property

  Private _AppJUDemo As Boolean
  Public Property AppJUDemo() As Boolean
    Get
      Return _AppJUDemo
    End Get
    Set(ByVal appJUDemo As Boolean)

      SetPropertyValue("AppJUDemo", _AppJUDemo, appJUDemo)

    End Set
  End Property

  Private _AppJUPocet As Integer
  Public Property AppJUPocet() As Integer
    Get
      Return _AppJUPocet
    End Get
    Set(ByVal appJUPocet As Integer)

      SetPropertyValue("AppJUPocet", _AppJUPocet, appJUPocet)

    End Set
  End Property

  Private _appJULimit As Integer
  Public Property AppJULimit() As Integer
    Get
      Return _appJULimit
    End Get
    Set(ByVal appJULimit As Integer)
      SetPropertyValue("AppJULimit", _appJULimit, appJULimit)
    End Set
  End Property
  ''' <summary>
  ''' Uses the JU-specific licence enum, stored as given.
  ''' </summary>
  Private _AppJULicencia As eTypLicencieJU
  Public Property AppJULicencia() As eTypLicencieJU
    Get
      Return _AppJULicencia
    End Get
    Set(ByVal appJULicencia As eTypLicencieJU)
      SetPropertyValue("AppJULicencia", _AppJULicencia, appJULicencia)
    End Set
  End Property

  Private _AppJUTyp As eJUTypLicApp
  Public Property AppJUTyp() As eJUTypLicApp
    Get
      Return _AppJUTyp
    End Get
    Set(ByVal appJUTyp As eJUTypLicApp)

      SetPropertyValue("AppJUTyp", _AppJUTyp, appJUTyp)

    End Set
  End Property

  Private _ModJUPolozky As Boolean
  Public Property ModJUPolozky() As Boolean
    Get
      Return _ModJUPolozky
    End Get
    Set(ByVal modJUPolozky As Boolean)

      SetPropertyValue("ModJUPolozky", _ModJUPolozky, modJUPolozky)

    End Set
  End Property

  ''' <summary>
  ''' A stored module flag only, not mirrored into the settings.
  ''' </summary>
  Private _ModJUDPH As Boolean
  Public Property ModJUDPH() As Boolean
    Get
      Return _ModJUDPH
    End Get
    Set(ByVal modJUDPH As Boolean)

      SetPropertyValue("ModJUDPH", _ModJUDPH, modJUDPH)

    End Set
  End Property

#End Region

#Region "Finstat"
  ''' <summary>
  ''' The setter parameter has a different name, FinstatPouzivatel, but the value is stored under
  ''' "Finstat".
  ''' </summary>
  Private _Finstat As Boolean
  Public Property Finstat() As Boolean
    Get
      Return _Finstat
    End Get
    Set(ByVal FinstatPouzivatel As Boolean)
      SetPropertyValue("Finstat", _Finstat, FinstatPouzivatel)
    End Set
  End Property

  ''' <summary>
  ''' Size(100) limits the stored key to 100 characters. The value is kept as plain string data,
  ''' with no converter attribute.
  ''' </summary>
  Private _finstatApiKluc As String
  <Size(100)>
  Public Property FinstatApiKluc() As String
    Get
      Return _finstatApiKluc
    End Get
    Set(ByVal value As String)
      SetPropertyValue("FinstatApiKluc", _finstatApiKluc, value)
    End Set
  End Property
  ''' <summary>
  ''' Also limited to 100 characters and stored without a value converter.
  ''' </summary>
  Private _finstatPrivatnyKluc As String
  <Size(100)>
  Public Property FinstatPrivatnyKluc() As String
    Get
      Return _finstatPrivatnyKluc
    End Get
    Set(ByVal value As String)
      SetPropertyValue("FinstatPrivatnyKluc", _finstatPrivatnyKluc, value)
    End Set
  End Property
  Public ReadOnly Property FinstatVlastny As Boolean
    Get
      ' True when FinstatPrivatnyKluc passes the IsNotEmpty check. The API key is not consulted,
      ' so a record with only FinstatApiKluc filled reads False.
      Return FinstatPrivatnyKluc.IsNotEmpty
    End Get
  End Property

#End Region

#End Region
#End Region

End Class
