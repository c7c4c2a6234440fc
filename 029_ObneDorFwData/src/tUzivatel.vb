' Persistent XPO entities for user administration: system messages between users, user accounts
' and user groups stored in one table, and per-user lock records. tUzivatelBase holds the account
' data. Several read-only properties are persistent aliases that the database or XPO evaluates
' from other columns, so they can be used in criteria and grids. When a user or group is saved,
' OnSaving calls OnSavingIdZapis before the base save, so an empty Id gets a three-digit number
' first. tUzivatelSkupina overrides that step to also give an unnamed group a default login name.
' The nested FieldsClass types build typed OperandProperty paths for criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base


''' <summary>
''' systemova sprava s uzivatelom
''' </summary>
<Aplikacia()>
Public Class tSystemovaSprava
    Inherits XPObjectBase

    ''' <summary>
    ''' Takes the framework's UnitOfWorkSun rather than a plain Session, so a message can only be
    ''' created inside that unit of work.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Recipient and sender are kept as bare Guid Oids, not object references, so reading a message
    ''' loads no user object and XPO keeps no association between them.
    ''' </summary>
    Dim _KomuOid As Guid
    Public Property KomuOid As Guid
        Get
            Return _KomuOid
        End Get
        Set(value As Guid)
            SetPropertyValue("KomuOid", _KomuOid, value)
        End Set
    End Property

    Dim _OdKohoOid As Guid
    Public Property OdKohoOid As Guid
        Get
            Return _OdKohoOid
        End Get
        Set(value As Guid)
            SetPropertyValue("OdKohoOid", _OdKohoOid, value)
        End Set
    End Property

    Dim _DatumCas As DateTime
    Public Property DatumCas As DateTime
        Get
            Return _DatumCas
        End Get
        Set(value As DateTime)
            SetPropertyValue("DatumCas", _DatumCas, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string, not Nothing, so a new message's Text can be concatenated or
    ''' measured without a null check; Size(250) limits the persisted column.
    ''' </summary>
    Dim _Text As String = String.Empty
    <Size(250)>
    Public Property Text As String
        Get
            Return _Text
        End Get
        Set(value As String)
            SetPropertyValue("Text", _Text, value)
        End Set
    End Property

    Dim _Typ As Integer = 0
    Public Property Typ As Integer
        Get
            Return _Typ
        End Get
        Set(value As Integer)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts False, so every newly created message counts as unread until this flag is set.
    ''' </summary>
    Dim _Precitana As Boolean = False
    <DXDisplayName(GetType(tSystemovaSprava), "FwDataRes", "Precitana", "Prečítaná")>
    Public Property Precitana As Boolean
        Get
            Return _Precitana
        End Get
        Set(value As Boolean)
            SetPropertyValue("Precitana", _Precitana, value)
        End Set
    End Property

End Class

''' <summary>
''' Base persistent class for users and groups. Both types share one table, and the JeSkupina alias
''' tells them apart by exact runtime type.
''' </summary>
<Aplikacia>
<NazovTabulky("Užívateľ", "Užívatelia")>
Public Class tUzivatelBase
    Inherits XPObjectObneDor   'tenat nie je kvoli poziadavke na SystemScope
    ' Field names for criteria texts.
    Public Const FN_JeSkupina As String = "JeSkupina"
    Public Const FN_LoginMeno As String = "LoginMeno"

    Protected Const STR_OsobneUdaje As String = "Osobné údaje"
    Protected Const STR_OrganizacnaStruktura As String = "Organizačná štruktúra"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Shared Function GetMaxcisloIdUzivatela(ByVal uow As UnitOfWorkSun) As Integer
        ' Takes the maximum Id among users whose Id does not start with '9', so the reserved
        ' numbers 900, 950 and 990 given to the special logins never feed the next running number.
        Return CType(uow, Session).Evaluate(Of tUzivatelBase)(CriteriaOperator.Parse("Max(Id)"), CriteriaOperator.Parse("not StartsWith(Id, '9')"))
    End Function

    Private _LoginMeno As String
    ''' <summary>
    ''' prihlasovacie meno
    ''' </summary>
    <Size(100)>
    <ShowInGrid(InGrid.Visible)>
    <DisplayNameForm("Prihlasovacie meno")>
    <DevExpress.Xpo.DisplayName("Login")>
    Public Property LoginMeno As String
        Get
            Return _LoginMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("LoginMeno", _LoginMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' The Encryption value converter sits between this property and the column, so XPO converts
    ''' the value on load and save while the property keeps the unconverted form.
    ''' </summary>
    Private _Heslo As String
    ''' <summary>
    ''' heslo uzivatela. NeEditovatelne
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.Never)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Heslo", "Heslo")>
    <ValueConverter(GetType(Encryption))>
    Public Property Heslo As String
        Get
            Return _Heslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Heslo", _Heslo, value)
        End Set
    End Property

    ''' <summary>
    ''' vrati meno a priezvisko uzivatela ako jeden retazec
    ''' </summary>
    ''' <returns></returns>
    <ShowInGrid(InGrid.Hidden)>
    <PersistentAlias("iif(IsNullOrEmpty(Meno),'',trim(Meno)+' ')+trim(Priezvisko)")>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "CeleMeno", "Celé meno")>
    Public ReadOnly Property CeleMeno As String
        Get
            ' Evaluates the alias for the loaded object: a trimmed first name followed by one
            ' space, then the trimmed surname. Example: Meno " Ján" and Priezvisko "Novák " give
            ' "Ján Novák"; with no Meno only "Novák" is returned.
            Return EvaluateAlias("CeleMeno")
        End Get
    End Property

    <ShowInGrid(InGrid.Hidden)>
    <PersistentAlias("not IsNullOrEmpty(Heslo)")>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "ZadaneHeslo", "Zadané heslo")>
    Public ReadOnly Property ZadaneHeslo As Boolean
        Get
            ' True when Heslo is neither null nor empty. Being an alias, it can also be used in
            ' criteria without reading the password value itself.
            Return EvaluateAlias("ZadaneHeslo")
        End Get
    End Property

    ''' <summary>
    ''' Working state shared only with the Podpis getter. prva records whether any part has been
    ''' written yet, and ciarka is the separator placed before the next part.
    ''' </summary>
    Private prva As Boolean = True
    Private ciarka As String = String.Empty

    ''' <summary>
    ''' Runs after each part is appended. The first call switches the separator to ", ", so every
    ''' later part is comma-separated; later calls change nothing.
    ''' </summary>
    Private Sub NastavPrvu()
        If prva Then
            prva = False
            ciarka = ", "
        End If
    End Sub

    <ShowInGrid(InGrid.Visible)>
    Public ReadOnly Property Podpis As String
        Get
            ' Builds a signature from name, surname, phone and e-mail, skipping empty values.
            ' Example: Meno "Ján", Priezvisko "Novák", Telefon "123", Mail empty gives "Ján Novák,
            ' 123".
            Dim lPodpis As String = String.Empty, medzera As String
            ' The separator state is reset on every read, because prva and ciarka are instance
            ' fields that the previous call left set to ", ".
            ciarka = String.Empty
            prva = True
            medzera = String.Empty

            If Not String.IsNullOrEmpty(Meno) Then
                ' ciarka is still empty here, so the first name never gets a leading comma.
                lPodpis &= ciarka & Meno.Trim
                ' The surname is joined to the first name by a space, not a comma. If Meno is
                ' empty, medzera stays empty and the surname starts the signature.
                medzera = " "
                NastavPrvu()
            End If
            If Not String.IsNullOrEmpty(Priezvisko) Then
                lPodpis &= medzera & Priezvisko.Trim
                NastavPrvu()
            End If
            If Not String.IsNullOrEmpty(Telefon) Then
                ' A comma is placed before the phone only if a name or surname was already
                ' written. With only Telefon "123" the result is just "123".
                lPodpis &= ciarka & Telefon.Trim
                NastavPrvu()
            End If
            If Not String.IsNullOrEmpty(Mail) Then
                lPodpis &= ciarka & Mail.Trim
                NastavPrvu()
            End If

            ' Returns an empty string, never Nothing, when all four source values are empty.
            Return lPodpis
        End Get
    End Property

    Private _Meno As String
    ''' <summary>
    ''' krstne meno uzivatela
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Meno", "Meno")>
    Public Property Meno As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Meno", _Meno, value)
        End Set
    End Property

    Private _Priezvisko As String
    ''' <summary>
    ''' priezvisko uzivatela, mena su spolu alias CeleMeno
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Priezvisko", "Priezvisko")>
    Public Property Priezvisko As String
        Get
            Return _Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Priezvisko", _Priezvisko, value)
        End Set
    End Property

    Private _funkcia As String
    <Size(100)>
    Public Property Funkcia As String
        Get
            Return _funkcia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Funkcia", _funkcia, value)
        End Set
    End Property

    Private _titul As String
    <Size(100)>
    Public Property Titul As String
        Get
            Return _titul
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Titul", _titul, value)
        End Set
    End Property

    ''' <summary>
    ''' No NonPersistent attribute is applied, so XPO treats this count as an ordinary persistent
    ''' property. The same holds for PocetOpravneni.
    ''' </summary>
    Private _pocetOpravneniAgenda As Integer
    ''' <summary>
    ''' pomocny atribut, nepersistentny, plni sa pri napojeni a sluzi na naplnenie gridu
    ''' </summary>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "PocetOpravneniAgenda", "Počet oprávnení agenda")>
    Public Property PocetOpravneniAgenda As Integer
        Get
            Return _pocetOpravneniAgenda
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetOpravneniAgenda", _pocetOpravneniAgenda, value)
        End Set
    End Property

    Private _pocetOpravneni As Integer
    ''' <summary>
    ''' pomocny atribut, nepersistentny, plni sa pri napojeni a sluzi na naplnenie gridu
    ''' </summary>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "PocetOpravneni", "Počet oprávnení")>
    Public Property PocetOpravneni As Integer
        Get
            Return _pocetOpravneni
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetOpravneni", _pocetOpravneni, value)
        End Set
    End Property

    Private _Mail As String
    ''' <summary>
    ''' email uzivatela
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <GroupField("Doplnkové polia")>
    <Size(50)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Mail", "E-mail")>
    Public Property Mail As String
        Get
            Return _Mail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mail", _Mail, value)
        End Set
    End Property

    Private _Telefon As String
    ''' <summary>
    ''' telefon uzivatela
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <GroupField("Doplnkové polia")>
    <Size(50)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Telefon", "Telefón")>
    Public Property Telefon As String
        Get
            Return _Telefon
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Telefon", _Telefon, value)
        End Set
    End Property

    ''' <summary>
    ''' Persistent is applied explicitly, and ShowInGrid makes the extension number visible in
    ''' grids.
    ''' </summary>
    Private _klapka As Integer
    <ShowInGrid(InGrid.Visible)>
    <Persistent>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Klapka", "Klapka")>
    Public Property Klapka As Integer
        Get
            Return _klapka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Klapka", _klapka, value)
        End Set
    End Property

    Private _smsPort As String
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "SmsPort", "SMS port")>
    <GroupField("Doplnkové polia")>
    Public Property SmsPort As String
        Get
            Return _smsPort
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SmsPort", _smsPort, value)
        End Set
    End Property

    Private _WinUserName As String
    ''' <summary>
    ''' meno usera z windowsu, ak nie je vyplnene, tak si user da do prihlasenia
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Never)>
    Public Property WinUserName As String
        Get
            Return _WinUserName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WinUserName", _WinUserName, value)
        End Set
    End Property

    Private _CisloKarty As String
    <Size(100)>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "CisloKarty", "Čislo karty")>
    <ShowInGrid(InGrid.Visible)>
    Public Property CisloKarty As String
        Get
            Return _CisloKarty
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloKarty", _CisloKarty, value)
        End Set
    End Property

    Private _id As String
    ''' <summary>
    ''' Size(3) matches the three-digit Id produced by OnSavingIdZapis.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "tUzivatelBaseId", "ID používateľa")>
    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Id", _id, value)
        End Set
    End Property

    ''' <summary>
    ''' Null or empty parts become '', but the " - " separator is always kept. Example: login
    ''' "jnovak" with Id "042" gives "jnovak - 042"; with no Id it gives "jnovak - ".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(LoginMeno),'',LoginMeno),' - ',IIf(IsNullOrEmpty(Id),'',Id))")>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "LoginMenoId", "LoginMeno+ID")>
    Public ReadOnly Property LoginMenoId As String
        Get
            Return EvaluateAlias("LoginMenoId")
        End Get
    End Property

    ''' <summary>
    ''' IsExactType checks the exact runtime type, not inheritance. A row is 1 only when its type is
    ''' exactly tUzivatelSkupina, and 0 for every plain user.
    ''' </summary>
    <PersistentAlias("IIf(IsExactType(this,'ObneDor.Fw.Data.tUzivatelSkupina'),1,0)")>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "JeSkupina", "Je skupina")>
    Public ReadOnly Property JeSkupina As Integer
        Get
            Return EvaluateAlias("JeSkupina")
        End Get
    End Property

    ''' <summary>
    ''' Appends " *" to the login of groups only, using the JeSkupina alias. Example: a group with
    ''' login "Skupina 012" shows as "Skupina 012 *", while a user "jnovak" stays "jnovak".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(LoginMeno),'',LoginMeno),'',iif(JeSkupina=1,' *',''))")>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "LoginMenoUS", "LoginMeno*")>
    Public ReadOnly Property LoginMenoUS As String
        Get
            Return EvaluateAlias("LoginMenoUS")
        End Get
    End Property

    Private _JazykUIe As eTypJazyka
    ''' <summary>
    ''' enumeratizovany jazyk uzivatelskeho prostredia
    ''' </summary>
    <GroupField("Doplnkové polia")>
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "JazykUI", "Jazyk už.prostredia")>
    Public Property JazykUIe As eTypJazyka
        Get
            Return _JazykUIe
        End Get
        Set(value As eTypJazyka)
            SetPropertyValue(Of eTypJazyka)("JazykUIe", _JazykUIe, value)
        End Set
    End Property

    Private _farba As System.Drawing.Color
    ''' <summary>
    ''' Farba uzivatela, zobrazuje sa v kalendari ako farba udalosti
    ''' </summary>
    <ValueConverter(GetType(ColorValueConverter))>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Farba", "Farba")>
    Public Property Farba As System.Drawing.Color
        Get
            Return _farba
        End Get
        Set(value As System.Drawing.Color)
            SetPropertyValue(Of System.Drawing.Color)("Farba", _farba, value)
        End Set
    End Property

    Private _Neplatny As Boolean = False
    ''' <summary>
    ''' uzivatel je dat do archivu a je neplatny
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <GroupField(STR_OrganizacnaStruktura)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Neplatny", "Neplatný")>
    Public Property Neplatny As Boolean
        Get
            Return _Neplatny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _Neplatny, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another row of the same table, so a user's superior may be a user or a group.
    ''' FieldsClass.Nadriadeny builds criteria paths through it.
    ''' </summary>
    Private _nadriadeny As tUzivatelBase
    ''' <summary>
    ''' nadriadeny uzivatel v organizacnej struktur
    ''' </summary>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Nadriadeny", "Nadriadený")>
    <GroupField(STR_OrganizacnaStruktura)>
    Public Property Nadriadeny As tUzivatelBase
        Get
            Return _nadriadeny
        End Get
        Set(value As tUzivatelBase)
            SetPropertyValue(Of tUzivatelBase)("Nadriadeny", _nadriadeny, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as tUzivatelBase, so any user or group can be assigned here; nothing in this class
    ''' restricts it to groups.
    ''' </summary>
    Private _nadSkupina As tUzivatelBase
    <DXDisplayName(GetType(tUzivatelSkupina), "FwDataRes", "NadSkupina", "Nadriadená skupina")>
    <GroupField(STR_OrganizacnaStruktura)>
    Public Property NadSkupina As tUzivatelBase
        Get
            Return _nadSkupina
        End Get
        Set(value As tUzivatelBase)
            SetPropertyValue(Of tUzivatelBase)("NadSkupina", _nadSkupina, value)
        End Set
    End Property


    Private _webBlokovane As Boolean
    <DXDisplayName(GetType(tExternyPristup), "FwDataRes", "WebBlokovane", "Web blokované")>
    Public Property WebBlokovane As Boolean
        Get
            Return _webBlokovane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("WebBlokovane", _webBlokovane, value)
        End Set
    End Property

    Private _webBlokDovod As String
    <Size(100)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "WebBlokDovod", "Dôvod blokovania web prístupu")>
    <GroupField("Doplnkové polia")>
    Public Property WebBlokDovod As String
        Get
            Return _webBlokDovod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WebBlokDovod", _webBlokDovod, value)
        End Set
    End Property

    Private _WebMeno As String
    <DXDisplayName(GetType(tExternyPristup), "FwDataRes", "WebMeno", "Web meno")>
    <GroupField("Systémové polia")>
    <ShowInGrid(InGrid.Visible)>
    <Size(15)>
    Public Property WebMeno As String
        Get
            Return _WebMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WebMeno", _WebMeno, value)
        End Set
    End Property

    Private _WebHeslo As String
    <Size(10)>
    <ShowInGrid(InGrid.Never)>
    Public Property WebHeslo As String
        Get
            Return _WebHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("WebHeslo", _WebHeslo, value)
        End Set
    End Property

    Private _OutlookIdentifikacia As String
    ''' <summary>
    ''' doplnkova identifikacia Outlook kalendara
    ''' </summary>
    <Size(200)>
    <ShowInGrid(InGrid.Never)>
    <GroupField("Systémové polia")>
    Public Property OutlookIdentifikacia As String
        Get
            Return _OutlookIdentifikacia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OutlookIdentifikacia", _OutlookIdentifikacia, value)
        End Set
    End Property

    Private _outlookKalendar As String
    <GroupField("Systémové polia")>
    Public Property OutlookKalendar As String
        Get
            Return _outlookKalendar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OutlookKalendar", _outlookKalendar, value)
        End Set
    End Property

    Private _kalendarAutomatickyExport As Boolean
    <GroupField("Systémové polia")>
    Public Property KalendarAutomatickyExport As Boolean
        Get
            Return _kalendarAutomatickyExport
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("KalendarAutomatickyExport", _kalendarAutomatickyExport, value)
        End Set
    End Property


    Private _typUzivatel As eTypUzivatel
    ''' <summary>
    ''' typ uzivatela. standad, admin(ak ho ma admin nastaveneho tak nema ziadne opravnenia aj ked su mu zasktrnute)
    ''' </summary>
    <GroupField("Systémové polia")>
    Public Property TypUzivatel As eTypUzivatel
        Get
            Return _typUzivatel
        End Get
        Set(value As eTypUzivatel)
            SetPropertyValue(Of eTypUzivatel)("TypUzivatel", _typUzivatel, value)
        End Set
    End Property

    Private _statusUzivatela As eStatusUzivatela
    <GroupField("Systémové polia")>
    Public Property StatusUzivatela As eStatusUzivatela
        Get
            Return _statusUzivatela
        End Get
        Set(value As eStatusUzivatela)
            SetPropertyValue(Of eStatusUzivatela)("StatusUzivatela", _statusUzivatela, value)
        End Set
    End Property

    Private _vlastnySkin As Boolean
    ''' <summary>
    ''' nastavenie vlastneho schinu
    ''' </summary>
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "VlastnySkin", "Vlastný skin")>
    Public Property VlastnySkin As Boolean
        Get
            Return _vlastnySkin
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VlastnySkin", _vlastnySkin, value)
        End Set
    End Property

    Private _skin As String
    <Size(100)>
    Public Property Skin As String
        Get
            Return _skin
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Skin", _skin, value)
        End Set
    End Property

    Private _skinMaskColor As Integer
    Public Property SkinMaskColor As Integer
        Get
            Return _skinMaskColor
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SkinMaskColor", _skinMaskColor, value)
        End Set
    End Property

    Private _skinMaskColor2 As Integer
    Public Property SkinMaskColor2 As Integer
        Get
            Return _skinMaskColor2
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SkinMaskColor2", _skinMaskColor2, value)
        End Set
    End Property

    Private _svgPalette As String
    <Size(100)>
    Public Property SvgPalette As String
        Get
            Return _svgPalette
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SvgPalette", _svgPalette, value)
        End Set
    End Property

    Private _PovolenePC As String
    ''' <summary>
    ''' povolene pocitace uvidatela
    ''' </summary>
    ''' <remarks>zapisuju sa do nich nazvy pocitacov, ktore su povolene pre konkretneho uzivatela oddelene bodkocarkou</remarks>
    <Size(-1)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "PovolenePC", "Povolené počítače")>
    Public Property PovolenePC As String
        Get
            Return _PovolenePC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PovolenePC", _PovolenePC, value)
        End Set
    End Property

    ''' <summary>
    ''' kolekcia opravneni uzivatela
    ''' </summary>
    <Aggregated>
    <Association("uzivatel-opravnenia", GetType(tOpravnenie))>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "Opravnenia", "Oprávnenia")>
    Public ReadOnly Property Opravnenia As XPCollectionSun
        Get
            ' Aggregated makes the tOpravnenie objects parts of the user, so XPO saves and deletes
            ' them together with their owner.
            Return GetCollection("Opravnenia")
        End Get
    End Property

    ''' <summary>
    ''' kolekcia opravneni ageny uzivatela
    ''' </summary>
    <Aggregated>
    <Association("uzivatel-opravneniaAgenda", GetType(tOpravnenieAgenda))>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "OpravneniaAgenda", "Oprávnenia Agenda")>
    Public ReadOnly Property OpravneniaAgenda As XPCollectionSun
        Get
            ' Same aggregation as Opravnenia, but for the tOpravnenieAgenda association.
            Return GetCollection("OpravneniaAgenda")
        End Get
    End Property

    ''' <summary>
    ''' Returns the proposed number unchanged, except for three exact login names that map to the
    ''' reserved numbers 900, 950 and 990.
    ''' </summary>
    Public Shared Function GetPomCislo(ByVal lUzivatel As tUzivatelBase, ByVal lmaxcislo As Integer) As Integer
        GetPomCislo = lmaxcislo

        ' A null LoginMeno is checked first, because Equals is called on the string instance.
        If Not lUzivatel.LoginMeno Is Nothing Then
            ' String.Equals is an ordinal, case-sensitive comparison, so a login that differs only
            ' in letter case or accents keeps the running number.
            If lUzivatel.LoginMeno.Equals("Administrátor") Then
                GetPomCislo = 900
            ElseIf lUzivatel.LoginMeno.Equals("Administrátori") Then
                GetPomCislo = 950
            ElseIf lUzivatel.LoginMeno.Equals("Systém") Then
                GetPomCislo = 990
            End If
        End If
    End Function

    ''' <summary>
    ''' Assigns an Id only when it is empty, so an Id set earlier or loaded from the database is
    ''' never renumbered on later saves. Overridable so that groups can add their own step after
    ''' numbering.
    ''' </summary>
    Public Overridable Sub OnSavingIdZapis()
        If String.IsNullOrEmpty(Id) Then
            Dim lCislo As Integer, lPomCislo As Integer, lTextCislo As String

            'ziskaj maximalne cislo zo vsetkych uzivatelov
            lCislo = GetMaxcisloIdUzivatela(Session)
            ' The next number after the current maximum. Example: a maximum of 41 gives 42.
            lCislo += 1
            ' Reserved numbers for special logins replace the running number here, before
            ' formatting.
            lPomCislo = GetPomCislo(Me, lCislo)
            ' The number is left-padded with four zeros, then only its last three characters are
            ' kept. Example: 42 gives "000042", then "042"; 900 gives "0000900", then "900".
            lTextCislo = "0000" & lPomCislo.ToString.Trim
            ' Only the last three digits survive. A number of 1000 or more loses its leading
            ' digits; for example, 1234 becomes "234".
            lTextCislo = lTextCislo.Substring(lTextCislo.Length - 3, 3)

            Id = lTextCislo
        End If
    End Sub

    Protected Overrides Sub OnSaving()

        ' When application logic is switched off, only the base save runs and no Id is assigned.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        If Not oAplikaciaData.AktualnyUzivatel Is Nothing Then

        End If

        ' The Id is assigned before the base OnSaving runs, so it is already set when the base
        ' save logic executes.
        OnSavingIdZapis()
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' The base OnDeleting runs only while a current application user is set; otherwise it is
        ' skipped.
        If Not oAplikaciaData.AktualnyUzivatel Is Nothing Then
            MyBase.OnDeleting()
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Objects of this class are logged under their login name, not under the full name or
            ' Id.
            Return LoginMeno
        End Get
    End Property

#Region "Fields..."

    ''' <summary>
    ''' statická trieda, pomocou ktorej sa definujú mená atribútov. 
    ''' Jej previedenie na stringy zaručí technologia Xpo 
    ''' a konštrukcii typu tUzivatel.Fields.Meno.PropertyName používaním zaručí IntelliSense 
    ''' a kontrolu pri kompilácii, čím znižuje riziko jej preklepaniu.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused, so every caller shares one FieldsClass
            ' instance per type.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property wraps a member name in an OperandProperty, and GetNestedName adds any path
    ''' prefix given to the constructor. This lets criteria be built from typed members instead of
    ''' string literals.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The propertyName passed here becomes the prefix that GetNestedName puts before each
        ''' member name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Opravnenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Opravnenia"))
            End Get
        End Property

        Public ReadOnly Property Kriteria As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kriteria"))
            End Get
        End Property

        Public ReadOnly Property Farba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Farba"))
            End Get
        End Property

        Public ReadOnly Property LoginMeno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LoginMeno"))
            End Get
        End Property

        Public ReadOnly Property Heslo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Heslo"))
            End Get
        End Property

        Public ReadOnly Property Meno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Meno"))
            End Get
        End Property

        Public ReadOnly Property Priezvisko As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Priezvisko"))
            End Get
        End Property

        Public ReadOnly Property Mail As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Mail"))
            End Get
        End Property

        Public ReadOnly Property Telefon As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Telefon"))
            End Get
        End Property

        Public ReadOnly Property Klapka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Klapka"))
            End Get
        End Property

        Public ReadOnly Property Neplatny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Neplatny"))
            End Get
        End Property

        ''' <summary>
        ''' Returns a tUzivatel.FieldsClass prefixed with "Nadriadeny", so chained members build
        ''' paths such as the superior's Meno.
        ''' </summary>
        Public ReadOnly Property Nadriadeny As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Nadriadeny"))
            End Get
        End Property

        Public ReadOnly Property WebMeno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("WebMeno"))
            End Get
        End Property

        Public ReadOnly Property WebHeslo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("WebHeslo"))
            End Get
        End Property

        Public ReadOnly Property OutlookIdentifikacia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OutlookIdentifikacia"))
            End Get
        End Property

        Public ReadOnly Property OutlookKalendar As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OutlookKalendar"))
            End Get
        End Property

        Public ReadOnly Property TypUzivatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypUzivatel"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class
#End Region

End Class

''' <summary>
''' skupina uzivatelov
''' </summary>
<Aplikacia()>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Skupina užívateľov", "Skupiny užívateľov")>
Public Class tUzivatelSkupina
    Inherits tUzivatelBase

    <DXDisplayName(GetType(tUzivatelSkupina), "FwDataRes", "Uzivatelia", "Používatelia")>
    Public ReadOnly Property Uzivatelia As XPCollectionSun(Of tUzivatel)
        Get
            ' A new collection is built on every read, filtered to tUzivatel objects whose Skupina
            ' has this group's Oid. Callers should keep the returned instance rather than read the
            ' property repeatedly.
            Return New XPCollectionSun(Of tUzivatel)(Session, CriteriaOperator.Parse("Skupina.Oid = ?", Oid))
        End Get
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)

        ' Each new group instance registers a tUzivatelSkupinaValidator through
        ' ValidatorGlobal.PridajValidator and initialises the validator that call returns.
        Dim aValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tUzivatelSkupinaValidator)
        InitValidator(aValidator)
    End Sub

    ''' <summary>
    ''' Shared Type fields, so one edit form type and one grid form type apply to every group;
    ''' NonPersistent keeps them out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm, GridForm As System.Type


    Private _cisloSkupiny As String
    <ShowInGrid(InGrid.Visible)>
    <Size(10)>
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "CisloSkupiny", "Číslo skupiny")>
    Public Property CisloSkupiny As String
        Get
            Return _cisloSkupiny
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloSkupiny", _cisloSkupiny, value)
        End Set
    End Property

    Private _spolocneNastavenia As Boolean
    <DXDisplayName(GetType(tUzivatelBase), "FwDataRes", "SpolocneNastavenia", "Spoločné nastavenia")>
    Public Property SpolocneNastavenia As Boolean
        Get
            Return _spolocneNastavenia
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SpolocneNastavenia", _spolocneNastavenia, value)
        End Set
    End Property

    ''' <summary>
    ''' nastavi spravne meno skupiny
    ''' </summary>
    Public Overrides Sub OnSavingIdZapis()
        ' The base step runs first, so Id is already filled when the default name is built below.
        MyBase.OnSavingIdZapis()

        ' Only an empty login is replaced. Example: a new unnamed group that receives Id "012" is
        ' saved with LoginMeno "Skupina 012".
        If String.IsNullOrEmpty(LoginMeno) Then
            LoginMeno = "Skupina " & Id.ToString()
        End If
    End Sub

#Region "Fields..."
    ''' <summary>
    ''' Shadows the base FieldsClass and adds no members of its own, so tUzivatelSkupina.Fields
    ''' offers the same paths as tUzivatelBase.Fields.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tUzivatelBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

    End Class

    ''' <summary>
    ''' A separate shared field, so the group's Fields instance is independent of the one cached in
    ''' tUzivatelBase.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the base Fields property, so a call through the tUzivatelSkupina type returns this
    ''' class's instance.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
#End Region

End Class

#Region "tzamok - zabezpecenie zamkov pre daneho uzivatela"

''' <summary>
''' tabulka na zabezpecenie zamkov pre daneho uzivatela
''' </summary>
<Aplikacia()>
Public Class tZamok
    Inherits XPObjectBase

    ''' <summary>
    ''' A lock record ties a table name and an object Oid to a user, a computer name, an instance
    ''' Guid and a time.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Dim _Tabulka As String
    Public Property Tabulka As String
        Get
            Return _Tabulka
        End Get
        Set(value As String)
            SetPropertyValue("Tabulka", _Tabulka, value)
        End Set
    End Property

    Private Property _sPcName As String
    Public Property sPcName As String
        Get
            Return _sPcName
        End Get
        Set(value As String)
            SetPropertyValue("sPcName", _sPcName, value)
        End Set
    End Property

    ''' <summary>
    ''' The locked object is held only as its Guid together with the Tabulka name, so one lock type
    ''' serves objects of any persistent class.
    ''' </summary>
    Dim _ObjektOid As Guid
    Public Property ObjektOid As Guid
        Get
            Return _ObjektOid
        End Get
        Set(value As Guid)
            SetPropertyValue("ObjektOid", _ObjektOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Guid fields on system messages, the lock owner is a direct tUzivatel reference,
    ''' which XPO loads as an object.
    ''' </summary>
    Dim _Uzivatel As tUzivatel
    Public Property Uzivatel As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Uzivatel", _Uzivatel, value)
        End Set
    End Property


    Dim _druhZamku As String
    ''' <summary>
    ''' Size(20) limits the persisted length of the lock kind.
    ''' </summary>
    <Size(20)>
    Public Property DruhZamku As String
        Get
            Return _druhZamku
        End Get
        Set(value As String)
            SetPropertyValue("DruhZamku", _druhZamku, value)
        End Set
    End Property

    Dim _pocetInstancii As Integer
    ''' <summary>
    ''' Holds an instance count as a plain integer; no code in this class reads or changes it.
    ''' </summary>
    Public Property PocetInstancii As Integer
        Get
            Return _pocetInstancii
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetInstancii", _pocetInstancii, value)
        End Set
    End Property

    Dim _instancia As Guid
    Public Property Instancia As Guid
        Get
            Return _instancia
        End Get
        Set(value As Guid)
            SetPropertyValue("Instancia", _instancia, value)
        End Set
    End Property

    Dim _DatumCas As DateTime
    Public Property DatumCas As DateTime
        Get
            Return _DatumCas
        End Get
        Set(value As DateTime)
            SetPropertyValue("DatumCas", _DatumCas, value)
        End Set
    End Property

End Class
#End Region
