' Defines the persistent XPO class for a person record, with its fields, references and the
' aggregated AdrseyInfo collection handled through SetPropertyValue and GetCollection. The
' constructor registers a tMelvavelInfoOsobaValidator with ValidatorGlobal and hands the returned
' validator to InitValidator, so each new instance sets up its own validator. The nine references
' Platba, Sobas, Vstupeny, Vystupeny, Odhlaseny, Prihlaseny, Krst, Konfirmacia and Pohreb are
' association ends, so XPO keeps the opposite side in step when they change. On delete, OnDeleting
' removes the two directly referenced addresses unless AplikacnaLogikaVypnuta is set, while XPO
' cascades the aggregated collection. ClearReferences adds handling of its own for
' tMelvavelInfoAdresa objects before deferring to the base.
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tMelvavelInfoOsoba
    Inherits XpoEcoSun
#Region "Konstruktor"
    ''' <summary>
    ''' These are shared Type slots common to all instances and are not assigned anywhere in this
    ''' class.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type
    Public Sub New(session As UnitOfWorkEcoSun)
        ' DirectCast picks the base constructor overload that takes UnitOfWorkSun, and it passes
        ' the same session object on.
        MyBase.New(DirectCast(session, UnitOfWorkSun))
        ' A new validator is built from oAplikaciaData for every instance and registered with
        ' ValidatorGlobal. Whatever PridajValidator returns is what InitValidator attaches, so
        ' oAplikaciaData must already be usable as soon as the base constructor has returned.
        Dim Val As ValidatorBase = ValidatorGlobal.PridajValidator(New tMelvavelInfoOsobaValidator(Me.oAplikaciaData))
        Me.InitValidator(Val)
    End Sub
#End Region

#Region "Vlastnosti - osoba"
    'Platba
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Platba", "Platba")>
    <Association("Platba-OsobaInfo")>
    Public Property Platba As tMelvavelPlatba
        Get
            Return _Platba
        End Get
        Set(value As tMelvavelPlatba)
            ' Because the property carries an Association, XPO also updates the opposite end named
            ' Platba-OsobaInfo for both the old and the new tMelvavelPlatba. The other association
            ' references below behave the same way under their own names.
            SetPropertyValue(Of tMelvavelPlatba)("Platba", _Platba, value)
        End Set
    End Property
    Private _Platba As tMelvavelPlatba

    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "DatumKonfirmacie", "Dátum konfirmácie")>
    <ShowInGrid(InGrid.Show)>
    Public Property DatumKonfirmacie As Date
        Get
            Return _datumKonfirmacie
        End Get
        Set(value As Date)
            ' Date is a value type, so an unset date reads as Date.MinValue and never as Nothing.
            SetPropertyValue(Of Date)("DatumKonfirmacie", _datumKonfirmacie, value)
        End Set
    End Property
    Private _datumKonfirmacie As Date

    'RodneCislo
    <Size(20)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "RodneCislo", "Rodné číslo")>
    Public Property RodneCislo As String
        Get
            Return _RodneCislo
        End Get
        Set(value As String)
            ' The value is stored as plain text up to Size(20), and this class enforces no format
            ' on it.
            SetPropertyValue(Of String)("RodneCislo", _RodneCislo, value)
        End Set
    End Property
    Private _RodneCislo As String

    'Sobas
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Sobas", "Sobáš")>
    <Association("Sobas-OsobaInfo")>
    Public Property Sobas As tMelvavelSobas
        Get
            Return _Sobas
        End Get
        Set(value As tMelvavelSobas)
            SetPropertyValue(Of tMelvavelSobas)("Sobas", _Sobas, value)
        End Set
    End Property
    Private _Sobas As tMelvavelSobas

    'zosnuly
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Zosnuly", "Zosnulý")>
    Public Property Zosnuly As Boolean
        Get
            Return _zosnuly
        End Get
        Set(ByVal value As Boolean)
            ' The value is False until it is set.
            SetPropertyValue(Of Boolean)("Zosnuly", _zosnuly, value)
        End Set
    End Property
    Private _zosnuly As Boolean

    'Vstupeny
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Vstupeny", "Vstúpený")>
    <Association("Vstupenie-OsobaInfo")>
    Public Property Vstupeny As tMelvavelVstupeny
        Get
            Return _Vstupeny
        End Get
        Set(value As tMelvavelVstupeny)
            SetPropertyValue(Of tMelvavelVstupeny)("Vstupeny", _Vstupeny, value)
        End Set
    End Property
    Private _Vstupeny As tMelvavelVstupeny

    'StavOsoby
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelPohreb), "EcoSunDataRes", "StavOsoby", "Stav osoby")>
    Public Property StavOsoby As EnumStavOsoby
        Get
            Return _StavOsoby
        End Get
        Set(value As EnumStavOsoby)
            ' A new person holds the enum's zero value until this is set.
            SetPropertyValue("StavOsoby", _StavOsoby, value)
        End Set
    End Property
    Private _StavOsoby As EnumStavOsoby

    'Vystupeny
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Vystupeny", "Vystúpený")>
    <Association("Vystupenie-OsobaInfo")>
    Public Property Vystupeny As tMelvavelVystupeny
        Get
            Return _Vystupeny
        End Get
        Set(value As tMelvavelVystupeny)
            SetPropertyValue(Of tMelvavelVystupeny)("Vystupeny", _Vystupeny, value)
        End Set
    End Property
    Private _Vystupeny As tMelvavelVystupeny

    'Odhlaseny
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Odhlaseny", "Odhlásený")>
    <Association("Odlasenie-OsobaInfo")>
    Public Property Odhlaseny As tMelvavelOdhlaseny
        Get
            Return _Odhlaseny
        End Get
        Set(value As tMelvavelOdhlaseny)
            ' XPO pairs the two ends by this exact string, so it must stay as written on the
            ' tMelvavelOdhlaseny side.
            SetPropertyValue(Of tMelvavelOdhlaseny)("Odhlaseny", _Odhlaseny, value)
        End Set
    End Property
    Private _Odhlaseny As tMelvavelOdhlaseny

    'Prihlaseny
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Prihlaseny", "Prihlásený")>
    <Association("Prihlasenie-OsobaInfo")>
    Public Property Prihlaseny As tMelvavelPrihlaseny
        Get
            Return _Prihlaseny
        End Get
        Set(value As tMelvavelPrihlaseny)
            SetPropertyValue(Of tMelvavelPrihlaseny)("Prihlaseny", _Prihlaseny, value)
        End Set
    End Property
    Private _Prihlaseny As tMelvavelPrihlaseny

    'Krst
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Krst", "Krst")>
    <Association("Krst-OsobaInfo")>
    Public Property Krst As tMelvavelKrst
        Get
            Return _Krst
        End Get
        Set(value As tMelvavelKrst)
            SetPropertyValue(Of tMelvavelKrst)("Krst", _Krst, value)
        End Set
    End Property
    Private _Krst As tMelvavelKrst

    'Konfirmacia
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Konfirmacia", "Konfirmácia")>
    <Association("Konfirmacia-OsobaInfo")>
    Public Property Konfirmacia As tMelvavelKonfirmacia
        Get
            Return _Konfirmacia
        End Get
        Set(value As tMelvavelKonfirmacia)
            SetPropertyValue(Of tMelvavelKonfirmacia)("Konfirmacia", _Konfirmacia, value)
        End Set
    End Property
    Private _Konfirmacia As tMelvavelKonfirmacia

    'Pohreb
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Pohreb", "Pohreb")>
    <Association("Pohreb-OsobaInfo")>
    Public Property Pohreb As tMelvavelPohreb
        Get
            Return _Pohreb
        End Get
        Set(value As tMelvavelPohreb)
            SetPropertyValue(Of tMelvavelPohreb)("Pohreb", _Pohreb, value)
        End Set
    End Property
    Private _Pohreb As tMelvavelPohreb

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "TypOsoby", "Typ osoby")>
    Public Property TypOsoby As EnumTypOsobyInfo
        Get
            Return _typOsoby
        End Get
        Set(value As EnumTypOsobyInfo)
            SetPropertyValue(Of EnumTypOsobyInfo)("TypOsoby", _typOsoby, value)
        End Set
    End Property
    Private _typOsoby As EnumTypOsobyInfo

    ''' <summary>
    ''' Each non-empty part among Titul.Titul, Meno and Priezvisko is trimmed and followed by one
    ''' space, and the outer Trim removes the final space. Example: Titul 'A', Meno 'B', Priezvisko
    ''' 'C' gives 'A B C'. Without a Titul it gives 'B C'. Meno2, RodnePriezvisko and TitulZa are
    ''' not part of the result.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' ')))")>
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tOsoba), "EcoSunDataRes", "CeleMeno", "Celé meno")>
    Public ReadOnly Property CeleMeno As String
        Get
            ' EvaluateAlias evaluates the alias above against the in-memory values, so a changed
            ' Meno shows up before saving.
            Return EvaluateAlias("CeleMeno").ToString
        End Get
    End Property

#End Region

#Region "Vlastnosti - Jedinecny identifikator"
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Kept separately from the record's own key. tMelvavelInfoAdresa has a field of the same name, and
    ''' nothing in this class copies the value to the addresses.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "OidMelvavelOsoby", "Oid Melvavel osoby")>
    Public Property OidMelvavelOsoby() As Guid
        Get
            Return _eOidMelvavelOsoby
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OidMelvavelOsoby", _eOidMelvavelOsoby, value)
        End Set
    End Property
    Private _eOidMelvavelOsoby As Guid
#End Region

#Region "Vlastnosti - Osobné údaje"
    'DatumNarodenia
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "DatumNarodenia", "Dátum narodenia")>
    Public Property DatumNarodenia() As Date
        Get
            Return _DatumNarodenia
        End Get
        Set(value As Date)
            ' This date defaults to Date.MinValue when it is never set, just like
            ' DatumKonfirmacie.
            SetPropertyValue(Of Date)("DatumNarodenia", _DatumNarodenia, value)
        End Set
    End Property
    Private _DatumNarodenia As Date


    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "MiestoNarodenia", "Miesto narodenia")>
    Public Property MiestoNarodenia As tObce
        Get
            Return _miestoNarodenia
        End Get
        Set(ByVal value As tObce)
            ' This is a plain reference with no Association, so XPO maintains no back collection
            ' on tObce for it.
            SetPropertyValue(Of tObce)("MiestoNarodenia", _miestoNarodenia, value)
        End Set
    End Property
    Private _miestoNarodenia As tObce

    'Vierovyznanie
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Vierovyznanie", "Vierovyznanie")>
    Public Property Vierovyznanie() As tVierovyznanie
        Get
            Return _Vierovyznanie
        End Get
        Set(value As tVierovyznanie)
            SetPropertyValue(Of tVierovyznanie)("Vierovyznanie", _Vierovyznanie, value)
        End Set
    End Property
    Private _Vierovyznanie As tVierovyznanie

    'Meno
    <Size(20)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Meno", "Meno")>
    Public Property Meno() As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Meno", _Meno, value)
        End Set
    End Property
    Private _Meno As String

    'Meno2
    <Size(20)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Meno2", "Meno2")>
    Public Property Meno2() As String
        Get
            Return _Meno2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Meno2", _Meno2, value)
        End Set
    End Property
    Private _Meno2 As String

    'rodnePriezvisko
    <Size(30)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "RodnePriezvisko", "Rodné priezvisko")>
    Public Property RodnePriezvisko() As String
        Get
            Return _rodnePriezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RodnePriezvisko", _rodnePriezvisko, value)
        End Set
    End Property
    Private _rodnePriezvisko As String

    'Priezvisko
    <Size(30)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
    Public Property Priezvisko() As String
        Get
            Return _Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Priezvisko", _Priezvisko, value)
        End Set
    End Property
    Private _Priezvisko As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Pohlavie", "Pohlavie")>
    Public Property Pohlavie() As enumPohlavie
        Get
            Return _Pohlavie
        End Get
        Set(ByVal value As enumPohlavie)
            SetPropertyValue(Of enumPohlavie)("Pohlavie", _Pohlavie, value)
        End Set
    End Property
    Private _Pohlavie As enumPohlavie

    'Titul
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Titul", "Titul")>
    Public Property Titul() As tTitul
        Get
            Return _Titul
        End Get
        Set(value As tTitul)
            ' CeleMeno reads Titul.Titul, so assigning a different tTitul changes that computed
            ' name.
            SetPropertyValue(Of tTitul)("Titul", _Titul, value)
        End Set
    End Property
    Private _Titul As tTitul

    'TitulZa
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "TitulZa", "Titul za")>
    Public Property TitulZa() As tTitulZa
        Get
            Return _TitulZa
        End Get
        Set(value As tTitulZa)
            SetPropertyValue(Of tTitulZa)("TitulZa", _TitulZa, value)
        End Set
    End Property
    Private _TitulZa As tTitulZa

    'CirkZbor
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "CirkZbor", "Cirk. zbor")>
    Public Property CirkZbor() As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(value As tCirkevnyZbor)
            SetPropertyValue(Of tCirkevnyZbor)("CirkZbor", _CirkZbor, value)
        End Set
    End Property
    Private _CirkZbor As tCirkevnyZbor

    'AdrseaTrvalPobytu
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "AdrseaTrvalPobytu", "Adresa trvalého pobytu")>
    Public Property AdrseaTrvalPobytu() As tMelvavelInfoAdresa
        Get
            Return _AdrseaTrvalPobytu
        End Get
        Set(ByVal value As tMelvavelInfoAdresa)
            ' This is a one-way reference without an Association. It is not tied to AdrseyInfo or
            ' to the address's InfoOsoba, so an address set here need not be in that collection,
            ' and the Aggregated cascade does not reach it; OnDeleting deletes it instead.
            SetPropertyValue(Of tMelvavelInfoAdresa)("AdrseaTrvalPobytu", _AdrseaTrvalPobytu, value)
        End Set
    End Property
    Private _AdrseaTrvalPobytu As tMelvavelInfoAdresa

    'AdrseaPrechPobytu
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "AdrseaPrechPobytu", "Adresa prechodného pobytu")>
    Public Property AdrseaPrechPobytu() As tMelvavelInfoAdresa
        Get
            Return _AdrseaPrechPobytu
        End Get
        Set(ByVal value As tMelvavelInfoAdresa)
            ' Like AdrseaTrvalPobytu, this address is independent of AdrseyInfo and is removed
            ' only by OnDeleting.
            SetPropertyValue(Of tMelvavelInfoAdresa)("AdrseaPrechPobytu", _AdrseaPrechPobytu, value)
        End Set
    End Property
    Private _AdrseaPrechPobytu As tMelvavelInfoAdresa

    'ZamestnavatelX
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "ZamestnavatelX", "Zamestnávateľ")>
    Public Property ZamestnavatelX() As tZamestnavatelia
        Get
            Return _ZamestnavatelX
        End Get
        Set(value As tZamestnavatelia)
            SetPropertyValue(Of tZamestnavatelia)("ZamestnavatelX", _ZamestnavatelX, value)
        End Set
    End Property
    Private _ZamestnavatelX As tZamestnavatelia

    'Zamestnanie
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Zamestnanie", "Zamestnanie")>
    Public Property Zamestnanie() As tSKISCO08
        Get
            Return _Zamestnanie
        End Get
        Set(value As tSKISCO08)
            SetPropertyValue(Of tSKISCO08)("Zamestnanie", _Zamestnanie, value)
        End Set
    End Property
    Private _Zamestnanie As tSKISCO08

    'TelefCislo
    <Size(50)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "TelefCislo", "Telef. číslo")>
    Public Property TelefCislo() As String
        Get
            Return _TelefCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TelefCislo", _TelefCislo, value)
        End Set
    End Property
    Private _TelefCislo As String

    'TelefCislo2
    <Size(50)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "TelefCislo2", "Telef. číslo2")>
    Public Property TelefCislo2() As String
        Get
            Return _TelefCislo2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TelefCislo2", _TelefCislo2, value)
        End Set
    End Property
    Private _TelefCislo2 As String

    'Email
    <Size(50)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Email", "Email")>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Email", _Email, value)
        End Set
    End Property
    Private _Email As String

    ''' <summary>
    ''' Aggregated, so deleting the person also deletes every address in this collection. The
    ''' association name pairs it with tMelvavelInfoAdresa.InfoOsoba.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "AdrseyInfo", "Adresy Info")>
    <Association("OsobaInfo-InfoAdresa", GetType(tMelvavelInfoAdresa))>
    <Aggregated>
    Public ReadOnly Property AdrseyInfo As XPCollectionSun
        Get
            ' The name passed to GetCollection must equal the property name, because the
            ' collection is looked up by that member.
            Return GetCollection("AdrseyInfo")
        End Get
    End Property
#End Region

#Region "Akcie"
    ''' <summary>
    ''' The base handler runs first. Then, only when AplikacnaLogikaVypnuta is False, each directly
    ''' referenced address is deleted and its property set to Nothing, so the person does not keep
    ''' pointing at a deleted object. When the flag is True, both addresses stay in the store.
    ''' Addresses in AdrseyInfo fall under the Aggregated cascade, which this flag does not govern.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        If Me.AplikacnaLogikaVypnuta = False Then
            If AdrseaPrechPobytu IsNot Nothing Then
                AdrseaPrechPobytu.Delete()
                ' Clearing the property through its setter records the change on this person in
                ' the same unit of work as the deletion.
                AdrseaPrechPobytu = Nothing
            End If
            If AdrseaTrvalPobytu IsNot Nothing Then
                AdrseaTrvalPobytu.Delete()
                AdrseaTrvalPobytu = Nothing
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' For a tMelvavelInfoAdresa, the member is cleared through XPObjectObneDor.ClearMemberValue
    ''' and its KontrolovatReferencie is switched off. Every object, address or not, then goes to
    ''' the base implementation with the same arguments, and that result is returned.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal [member] As XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Then
            XPObjectObneDor.ClearMemberValue(theObject, [member])
            ' theObject is typed Object, so this access is late-bound and resolved at run time. It
            ' compiles because Option Strict is not on for this file, so renaming
            ' KontrolovatReferencie would fail only when this line runs.
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, [member])
    End Function

End Class
