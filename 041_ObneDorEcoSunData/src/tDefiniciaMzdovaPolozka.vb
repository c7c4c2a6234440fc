' A persistent DevExpress XPO record that describes one payroll item. It holds a code, a name and
' a text, links to two other rows of the same table, and ordering and grouping values. It also has
' several enum choices, many Boolean flags and two flag-gated numeric ranges. Every setter goes
' through SetPropertyValue, so each change is recorded in the owning unit of work and saved when
' that unit commits, and no setter validates or cross-checks values. LogString, the S constants
' and the lazily built Fields object give other code a text label, compile-checked property names
' and criteria operands for this class.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from its callers (no declaration of this class was shipped; 003's uPanelMzdPol reads and
' writes the same members): the definition of a payroll item (mzdová položka) or deviation
' (odchýlka), one version per PlatnostOd, looked up by Kod. A child item points to its main item
' through RodicMzdovejPolozky; the flags say which sums and insurance bases the item enters.

''' <summary>
''' Definícia mzdovej položky
''' </summary>
<NazovTabulky("Definícia mzdovej položky", "Definície mzdových položiek")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<Aplikacia(eAplikaciaTyp.Pam)>
Public Class tDefiniciaMzdovaPolozka
    Inherits XpoEcoSunPlatnyOd

    ''' <summary>
    ''' Shared Type fields hold one value for all instances, and NonPersistent keeps XPO from
    ''' mapping them. Nothing in the shown code assigns or reads them, so they stay Nothing until
    ''' some code sets them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The record belongs to the given unit of work for its whole life. It is inserted or changed
    ''' only through that session's commit, and any record assigned to its reference properties must
    ''' come from the same session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _kod As String
    ''' <summary>
    ''' Size(20) limits the database column and Indexed speeds lookups by code. The index is not
    ''' declared unique, so several rows may carry the same Kod.
    ''' </summary>
    <Size(20), Indexed(), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set(value As String)
            ' SetPropertyValue stores the new value in the backing field and raises the change
            ' notification only when the value differs, which is what marks the record modified.
            ' NameOf keeps the notified name in step with the property if it is renamed, and every
            ' property below follows this pattern.
            SetPropertyValue(Of String)(NameOf(Kod), _kod, value)
        End Set
    End Property

    Private _nazov As String
    ''' <summary>
    ''' Together with Kod, Nazov forms LogString. A missing name still yields a label, for example
    ''' "100 " with a trailing space.
    ''' </summary>
    <Size(100), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' Popis is a free text limited to 255 characters by the column mapping. The setter itself
    ''' keeps whatever string it is given.
    ''' </summary>
    <Size(255), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a reference to another row of this same table, stored as a foreign key, and Nothing
    ''' means the item has no parent. The setter does not check what is assigned, so the shape of
    ''' the parent chain is left to the code that assigns it.
    ''' </summary>
    Private _rodicMzdovejPolozky As tDefiniciaMzdovaPolozka
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "RodicMzdovejPolozky", "Rodič mzdovej položky")>
    Public Property RodicMzdovejPolozky() As tDefiniciaMzdovaPolozka
        Get
            Return _rodicMzdovejPolozky
        End Get
        Set(value As tDefiniciaMzdovaPolozka)
            SetPropertyValue(Of tDefiniciaMzdovaPolozka)(NameOf(RodicMzdovejPolozky), _rodicMzdovejPolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' HlavnaMzdovaPolozka is stored independently of RodicMzdovejPolozky. Nothing here keeps the
    ''' two consistent, so a row may be flagged as main and still have a parent.
    ''' </summary>
    Private _hlavnaMzdovaPolozka As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "HlavnaMzdovaPolozka", "Hlavná mzdová položka")>
    Public Property HlavnaMzdovaPolozka() As Boolean
        Get
            Return _hlavnaMzdovaPolozka
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(HlavnaMzdovaPolozka), _hlavnaMzdovaPolozka, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a second, separate reference into the same table, under the same session rule as the
    ''' parent link. It may point to a different item than RodicMzdovejPolozky, or to none.
    ''' </summary>
    Private _casovaMzdovaPolozka As tDefiniciaMzdovaPolozka
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "CasovaMzdovaPolozka", "Časová mzdová položka")>
    Public Property CasovaMzdovaPolozka() As tDefiniciaMzdovaPolozka
        Get
            Return _casovaMzdovaPolozka
        End Get
        Set(value As tDefiniciaMzdovaPolozka)
            SetPropertyValue(Of tDefiniciaMzdovaPolozka)(NameOf(CasovaMzdovaPolozka), _casovaMzdovaPolozka, value)
        End Set
    End Property

    ''' <summary>
    ''' Poradie is a plain integer with no uniqueness or range check, and a new record starts at 0.
    ''' Two items may share a value, and their relative order then depends on whatever further sort
    ''' key the reader applies.
    ''' </summary>
    Private _poradie As Integer
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Poradie", "Poradie")>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Poradie), _poradie, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO stores enum properties as their underlying integer, so a new record starts with the
    ''' enum's zero value until one is assigned.
    ''' </summary>
    Private _skupina As enumSkupinaMzdovejPolozky
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina() As enumSkupinaMzdovejPolozky
        Get
            Return _skupina
        End Get
        Set(value As enumSkupinaMzdovejPolozky)
            SetPropertyValue(Of enumSkupinaMzdovejPolozky)(NameOf(Skupina), _skupina, value)
        End Set
    End Property

    ''' <summary>
    ''' SkupinaZobrazenia is an integer separate from the Skupina enum above. The two are not
    ''' linked, and a new record starts at 0.
    ''' </summary>
    Private _skupinaZobrazenia As Integer
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "SkupinaZobrazenia", "Skupina zobrazenia")>
    Public Property SkupinaZobrazenia() As Integer
        Get
            Return _skupinaZobrazenia
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SkupinaZobrazenia), _skupinaZobrazenia, value)
        End Set
    End Property

    Private _viditelnost As enumViditelnostMzdovychPoloziek
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Viditelnost", "Viditeľnosť")>
    Public Property Viditelnost() As enumViditelnostMzdovychPoloziek
        Get
            Return _viditelnost
        End Get
        Set(value As enumViditelnostMzdovychPoloziek)
            SetPropertyValue(Of enumViditelnostMzdovychPoloziek)(NameOf(Viditelnost), _viditelnost, value)
        End Set
    End Property

    Private _typOdchylky As enumTypOdchylky
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "TypOdchylky", "Typ odchýlky")>
    Public Property TypOdchylky() As enumTypOdchylky
        Get
            Return _typOdchylky
        End Get
        Set(value As enumTypOdchylky)
            SetPropertyValue(Of enumTypOdchylky)(NameOf(TypOdchylky), _typOdchylky, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other enum properties, this keeps any value assigned to it, including one that is
    ''' not a defined member, because the setter does no range check.
    ''' </summary>
    Private _sposobVypoctuVstupneMzdove As enumSposobVypoctuZakladnejMzdovejZlozky
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "SposobVypoctuVstupneMzdove", "Spôsob výpočtu vstupnej mzdovej zložky")>
    Public Property SposobVypoctuVstupneMzdove() As enumSposobVypoctuZakladnejMzdovejZlozky
        Get
            Return _sposobVypoctuVstupneMzdove
        End Get
        Set(value As enumSposobVypoctuZakladnejMzdovejZlozky)
            SetPropertyValue(Of enumSposobVypoctuZakladnejMzdovejZlozky)(NameOf(SposobVypoctuVstupneMzdove), _sposobVypoctuVstupneMzdove, value)
        End Set
    End Property

    Private _ktoryPriemer As enumKtoryPriemer
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "KtoryPriemer", "Ktorý priemer")>
    Public Property KtoryPriemer() As enumKtoryPriemer
        Get
            Return _ktoryPriemer
        End Get
        Set(value As enumKtoryPriemer)
            SetPropertyValue(Of enumKtoryPriemer)(NameOf(KtoryPriemer), _ktoryPriemer, value)
        End Set
    End Property

    Private _priemerPrePPU As enumKamPriemerPPU
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "PriemerPrePPU", "Priemer pre PPU")>
    Public Property PriemerPrePPU() As enumKamPriemerPPU
        Get
            Return _priemerPrePPU
        End Get
        Set(value As enumKamPriemerPPU)
            SetPropertyValue(Of enumKamPriemerPPU)(NameOf(PriemerPrePPU), _priemerPrePPU, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and TlacNaPasku are stored separately. Nothing here ties them together, so either
    ''' can be True while the other is False.
    ''' </summary>
    Private _zaradDoPriemerNaPasku As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "ZaradDoPriemerNaPasku", "Zaradiť do priemeru na pásku")>
    Public Property ZaradDoPriemerNaPasku() As Boolean
        Get
            Return _zaradDoPriemerNaPasku
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZaradDoPriemerNaPasku), _zaradDoPriemerNaPasku, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a one-character column. The limit comes from the column mapping, not from the
    ''' setter, which keeps the string as given; Nothing is also allowed.
    ''' </summary>
    Private _znamienkoPaska As String
    <Size(1), DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "ZnamienkoPaska", "Znamienko na páske")>
    Public Property ZnamienkoPaska() As String
        Get
            Return _znamienkoPaska
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(ZnamienkoPaska), _znamienkoPaska, value)
        End Set
    End Property

    Private _tlacNaPasku As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "TlacNaPasku", "Tlač na pásku")>
    Public Property TlacNaPasku() As Boolean
        Get
            Return _tlacNaPasku
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(TlacNaPasku), _tlacNaPasku, value)
        End Set
    End Property

    ''' <summary>
    ''' The Boolean flags start here. Each is an independent column that is False on a new record,
    ''' and no combination is rejected, so HrubaMzda and CistaMzda can both be True at once.
    ''' </summary>
    Private _hrubaMzda As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "HrubaMzda", "Hrubá mzda")>
    Public Property HrubaMzda() As Boolean
        Get
            Return _hrubaMzda
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(HrubaMzda), _hrubaMzda, value)
        End Set
    End Property

    Private _cistaMzda As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "CistaMzda", "Čistá mzda")>
    Public Property CistaMzda() As Boolean
        Get
            Return _cistaMzda
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CistaMzda), _cistaMzda, value)
        End Set
    End Property

    Private _minimalnaMzda As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "MinimalnaMzda", "Minimálna mzda")>
    Public Property MinimalnaMzda() As Boolean
        Get
            Return _minimalnaMzda
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(MinimalnaMzda), _minimalnaMzda, value)
        End Set
    End Property

    ''' <summary>
    ''' ZakladDane is read on its own, like the other flags. Setting it changes no other flag of the
    ''' item.
    ''' </summary>
    Private _zakladDane As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "ZakladDane", "Základ dane")>
    Public Property ZakladDane() As Boolean
        Get
            Return _zakladDane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZakladDane), _zakladDane, value)
        End Set
    End Property

    Private _ostatneZrazky As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "OstatneZrazky", "Ostatné zrážky")>
    Public Property OstatneZrazky() As Boolean
        Get
            Return _ostatneZrazky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(OstatneZrazky), _ostatneZrazky, value)
        End Set
    End Property

    Private _socialnyFond As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "SocialnyFond", "Sociálny fond")>
    Public Property SocialnyFond() As Boolean
        Get
            Return _socialnyFond
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(SocialnyFond), _socialnyFond, value)
        End Set
    End Property

    Private _zakladOdbory As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "ZakladOdbory", "Základ pre odbory")>
    Public Property ZakladOdbory() As Boolean
        Get
            Return _zakladOdbory
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZakladOdbory), _zakladOdbory, value)
        End Set
    End Property

    ''' <summary>
    ''' Zdravotne through Garancne form one flag per insurance kind, each read separately. Marking
    ''' an item for one kind says nothing about the others.
    ''' </summary>
    Private _zdravotne As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Zdravotne", "Zdravotné poistenie")>
    Public Property Zdravotne() As Boolean
        Get
            Return _zdravotne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zdravotne), _zdravotne, value)
        End Set
    End Property

    Private _nemocenske As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Nemocenske", "Nemocenské poistenie")>
    Public Property Nemocenske() As Boolean
        Get
            Return _nemocenske
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Nemocenske), _nemocenske, value)
        End Set
    End Property

    Private _starobne As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Starobne", "Starobné poistenie")>
    Public Property Starobne() As Boolean
        Get
            Return _starobne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Starobne), _starobne, value)
        End Set
    End Property

    Private _invalidne As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Invalidne", "Invalidné poistenie")>
    Public Property Invalidne() As Boolean
        Get
            Return _invalidne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Invalidne), _invalidne, value)
        End Set
    End Property

    Private _vNezamestnanosti As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "VNezamestnanosti", "Poistenie v nezamestnanosti")>
    Public Property VNezamestnanosti() As Boolean
        Get
            Return _vNezamestnanosti
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VNezamestnanosti), _vNezamestnanosti, value)
        End Set
    End Property

    Private _urazove As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Urazove", "Úrazové poistenie")>
    Public Property Urazove() As Boolean
        Get
            Return _urazove
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Urazove), _urazove, value)
        End Set
    End Property

    Private _garancne As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Garancne", "Garančné poistenie")>
    Public Property Garancne() As Boolean
        Get
            Return _garancne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Garancne), _garancne, value)
        End Set
    End Property

    ''' <summary>
    ''' RezervnyFond is one more independent flag that is False by default. It has no link to
    ''' SocialnyFond above.
    ''' </summary>
    Private _rezervnyFond As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "RezervnyFond", "Rezervný fond")>
    Public Property RezervnyFond() As Boolean
        Get
            Return _rezervnyFond
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(RezervnyFond), _rezervnyFond, value)
        End Set
    End Property

    ''' <summary>
    ''' IbaNaVyplatu and NepenaznePlnenie are separate columns. Nothing here stops both from being
    ''' True together.
    ''' </summary>
    Private _ibaNaVyplatu As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "IbaNaVyplatu", "Iba na výplatu")>
    Public Property IbaNaVyplatu() As Boolean
        Get
            Return _ibaNaVyplatu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(IbaNaVyplatu), _ibaNaVyplatu, value)
        End Set
    End Property

    Private _nepenaznePlnenie As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "NepenaznePlnenie", "Nepeňažné plnenie")>
    Public Property NepenaznePlnenie() As Boolean
        Get
            Return _nepenaznePlnenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NepenaznePlnenie), _nepenaznePlnenie, value)
        End Set
    End Property

    Private _meniEvidencnyStav As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "MeniEvidencnyStav", "Mení evidenčný stav")>
    Public Property MeniEvidencnyStav() As Boolean
        Get
            Return _meniEvidencnyStav
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(MeniEvidencnyStav), _meniEvidencnyStav, value)
        End Set
    End Property

    ''' <summary>
    ''' TestovatUdaj1 goes with the pair Udaj1Od and Udaj1Do. The three are stored independently, so
    ''' the bounds keep their values (0 by default) while the flag is False, and nothing requires Od
    ''' to be at most Do, for example Od 500 and Do 100 are both accepted.
    ''' </summary>
    Private _testovatUdaj1 As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "TestovatUdaj1", "Testovať údaj 1")>
    Public Property TestovatUdaj1() As Boolean
        Get
            Return _testovatUdaj1
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(TestovatUdaj1), _testovatUdaj1, value)
        End Set
    End Property

    Private _udaj1Od As Decimal
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Udaj1Od", "Údaj 1 od")>
    Public Property Udaj1Od() As Decimal
        Get
            Return _udaj1Od
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Udaj1Od), _udaj1Od, value)
        End Set
    End Property

    Private _udaj1Do As Decimal
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Udaj1Do", "Údaj 1 do")>
    Public Property Udaj1Do() As Decimal
        Get
            Return _udaj1Do
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Udaj1Do), _udaj1Do, value)
        End Set
    End Property

    ''' <summary>
    ''' TestovatUdaj2, Udaj2Od and Udaj2Do follow the same arrangement for the second value, with
    ''' the same absence of checks between the flag and the bounds.
    ''' </summary>
    Private _testovatUdaj2 As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "TestovatUdaj2", "Testovať údaj 2")>
    Public Property TestovatUdaj2() As Boolean
        Get
            Return _testovatUdaj2
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(TestovatUdaj2), _testovatUdaj2, value)
        End Set
    End Property

    Private _udaj2Od As Decimal
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Udaj2Od", "Údaj 2 od")>
    Public Property Udaj2Od() As Decimal
        Get
            Return _udaj2Od
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Udaj2Od), _udaj2Od, value)
        End Set
    End Property

    Private _udaj2Do As Decimal
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Udaj2Do", "Údaj 2 do")>
    Public Property Udaj2Do() As Decimal
        Get
            Return _udaj2Do
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Udaj2Do), _udaj2Do, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the text the base class uses to name the record: the code and the name joined by one
    ''' space. String.Format turns Nothing into an empty string, so Kod "100" with no name gives
    ''' "100 ", and a missing code gives a leading space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Format("{0} {1}", Kod, Nazov)
        End Get
    End Property

    ''' <summary>
    ''' Names of the properties, for criteria and bindings (tDefiniciaMzdovaPolozka.S.Kod).
    ''' </summary>
    Public NotInheritable Class S
        ''' <summary>
        ''' NameOf makes these compile-time string constants that follow a rename of the property.
        ''' Only Kod and Nazov have constants here, so other members must be named some other way.
        ''' </summary>
        Public Const Kod As String = NameOf(tDefiniciaMzdovaPolozka.Kod)
        Public Const Nazov As String = NameOf(tDefiniciaMzdovaPolozka.Nazov)
    End Class

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' The FieldsClass instance is built on the first read and reused afterwards. It is created
    ''' without a property path, so its operands name this class's members directly.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' This extends the base class's operand set with a typed operand for Kod only. The other
    ''' members of this class have no typed operand here.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOd.FieldsClass

        ''' <summary>
        ''' The parameterless form used by Fields gives bare member names such as "Kod".
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Passing a property name lets the operands be reached through a reference property. The
        ''' name goes to the base, whose GetNestedName combines it with each member name in the
        ''' usual XPO way.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod() As OperandProperty
            Get
                ' A new OperandProperty is built on every read, so callers can combine it freely
                ' in criteria without sharing one object.
                Return New OperandProperty(GetNestedName("Kod"))
            End Get
        End Property

    End Class

End Class
