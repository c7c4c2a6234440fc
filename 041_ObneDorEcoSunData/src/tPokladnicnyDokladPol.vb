' Models one stored line of a cash document (tPokladnicnyDoklad): receipt and payout amounts in
' home and foreign currency, their tax base and tax split, and the account and ledger references
' the line exposes through iPolDPH and iPolSaldo. Edits flow through OnChanged. Changing an amount
' routes into NastavPohybyPrijem, NastavPohybyVydaj or their CM counterparts. These set the
' parent's direction (PV), clear the opposite side, derive the sibling amounts through
' PrepoctyOasis, and end in PrepoctyPoZmeneCiastky, which updates parent totals and refreshes the
' UI. The private PrebiehaPohyb field is the shared re-entry guard, and most members read the
' parent directly, so a line needs PokladnaDoklad set before its amounts are edited.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Each persisted setter below goes through XPO's SetPropertyValue, which raises OnChanged when the
''' value actually changes; that call is what drives all the recalculation in this class.
''' </summary>
<Aplikacia(eAplikaciaTyp.POK)>
<NazovTabulky("Položka pokladničného dokladu", "Položky pokladničného dokladu")>
Public Class tPokladnicnyDokladPol
    Inherits XpoEcoSunRocna
    Implements iPolDPH
    Implements iPolSaldo

#Region "Konštanty"

    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Group name shared by the four tax-split amounts (PrijemZaklad, VydajZaklad, PrijemDPH,
    ''' VydajDPH).
    ''' </summary>
    Public Const STR_Dph As String = "DPH"

#End Region

    ' The constructor the callers use (New tPokladnicnyDokladPol(uow)); the line's validator is attached as
    ' tPokladnicnyDoklad attaches its own.
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Me.InitValidator(ValidatorGlobal.PridajValidator(New tPokladnicnyDokladPolValidator))
    End Sub

#Region "Atribúty"

    ''' <summary>
    ''' When True, a line whose amounts sum to zero keeps the parent's direction, number and kind
    ''' (see KontrolaZiadnehoPohybu). NastavPohybyPrijem also proceeds with no receipt amount, but
    ''' NastavPohybyVydaj does not honour this flag.
    ''' </summary>
    <NonPersistent()>
    Public PovolNulovePolozky As Boolean

    ''' <summary>
    ''' Stores behind the iPolDPH price members below; they are plain assignments, so unlike the
    ''' SetPropertyValue setters they raise no OnChanged.
    ''' </summary>
    Private _CenaBez As Decimal
    Private _CenaS As Decimal
    Private _CenaBezZah As Decimal
    Private _CenaSZah As Decimal

    ''' <summary>
    ''' The plain pair holds home-currency amounts and the CM pair the foreign-currency ones. The
    ''' edit routines clear the opposite side when a new direction starts, so normally only the
    ''' receipt or the payout side carries values.
    ''' </summary>
    Private _prijem As Decimal
    Private _vydaj As Decimal
    Private _prijemCM As Decimal
    Private _vydajCM As Decimal

    ''' <summary>
    ''' Backing fields written only through SetPropertyValue in their properties, so every change to
    ''' them reaches OnChanged.
    ''' </summary>
    Private _poznamka As String
    Private _komu As String
    Private _prijemZaklad As Decimal
    Private _VydajZaklad As Decimal
    Private _prijemDPH As Decimal
    Private _VydajDPH As Decimal
    Private _koeficient As Boolean
    Private _pomernyOdpocet As Decimal
    Private _pomernyOdpocetZaklad As Decimal
    Private _VS As String
    Private _zaznam As String

    ''' <summary>
    ''' Re-entry guard. An edit routine sets it to the direction it handles and
    ''' PrepoctyPoZmeneCiastky resets it to Nič. While it is not Nič, the amount writes the routine
    ''' makes still raise OnChanged, but every edit routine returns at once.
    ''' </summary>
    Private PrebiehaPohyb As ePoklPohyb

    ''' <summary>
    ''' Receives the mismatch warning that NastavPodlaPredkontacie writes through its ByRef argument
    ''' when OnChanged passes this field. Nothing here clears it, so an earlier message stays until
    ''' overwritten.
    ''' </summary>
    <NonPersistent()>
    Public oznam As String

    Private _charakterPolozky As eCharakterPolozky

#End Region

#Region "Referencie"

    ''' <summary>
    ''' Backing fields for the reference properties; each is written only through SetPropertyValue
    ''' so the change is tracked and dispatched.
    ''' </summary>
    Private _Ucet As tUcetAnalytika
    Private _HS As tHS
    Private _Zakazka As tPripad
    Private _Saldo As tSaldo
    Private _Uhrada As tSaldoPol
    Private _dphSadzba As tDphSadzba
    Private _dphPlnenie As tDphPlnenie

#End Region

#Region "Konstruktor"

    ''' <summary>
    ''' True when the parent document has a currency; typed Object, so readers get a boxed Boolean.
    ''' Needs PokladnaDoklad set.
    ''' </summary>
    Public ReadOnly Property CM As Object
        Get
            Return PokladnaDoklad.Mena IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' The array literal builds a new array on every read, so a caller changing the result does not
    ''' affect later reads; each entry matches a property name of this class.
    ''' </summary>
    Public ReadOnly Property ZakazanePolia As String()
        Get
            Dim zakazaneStlpce As String() = {"PredkontaciaPU", "Ucet", "HS", "DphSadzba", "Vydaj", "Prijem",
                "Polozka", "Zakazka", "Organizacia", "Poznamka", "Komu", "VS", "DphPlnenie", "Koeficient",
                "PomernyOdpocet"}

            Return zakazaneStlpce
        End Get
    End Property

#End Region

#Region "Properties"

    ReadOnly Property DokladFenrevel As tDoklad Implements iPolDPH.DokladFenrevel

    Property Katalog As tKatalog Implements iPolDPH.Katalog

    ''' <summary>
    ''' Private, so it is reachable only through iPolDPH. The public CenaBezDph further down is a
    ''' different value, computed as PrijemZaklad + VydajZaklad, and does not read this field.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Private Property iPolDPH_CenaBezDph As Decimal Implements iPolDPH.CenaBezDph
        Get
            Return _CenaBez
        End Get
        Set(value As Decimal)
            _CenaBez = value
        End Set
    End Property

    ''' <summary>
    ''' Reachable only through iPolDPH; the public CenaDph is computed separately as Prijem + Vydaj.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Private Property iPolDPH_CenaDph As Decimal Implements iPolDPH.CenaDph
        Get
            Return _CenaS
        End Get
        Set(value As Decimal)
            _CenaS = value
        End Set
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Public Property CmCenaBezDph As Decimal Implements iPolDPH.CmCenaBezDph
        Get
            Return _CenaBezZah
        End Get
        Set(value As Decimal)
            _CenaBezZah = value
        End Set
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Public Property CmCenaDph As Decimal Implements iPolDPH.CmCenaDph
        Get
            Return _CenaSZah
        End Get
        Set(value As Decimal)
            _CenaSZah = value
        End Set
    End Property


    Property Vydaj_mj As Decimal Implements iPolDPH.Vydaj_mj

    Property SkladKarta As tKarta Implements iPolDPH.SkladKarta

    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Public Property MJ As tMJ Implements iPolDPH.MJ

    <NonPersistent()>
    <ShowInGrid(InGrid.Nikdy)>
    Public Property TuzSamozdanennie As Boolean Implements iPolDPH.TuzSamozdanennie

    Property Zapozicka As Boolean Implements iPolDPH.Zapozicka

    ReadOnly Property DatumDanPln As Date Implements iPolDPH.DatumDanPln
        Get
            Return DokladFenrevel.DatumDanPln
        End Get
    End Property

    ''' <summary>
    ''' OnChanged mirrors this flag into CharakterPolozky: True gives Dobropis, False gives
    ''' Základná.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Dobropis", "Dobropis")>
    <GroupField("Príznaky")>
    Public Property Dobropis As Boolean
        Get
            Return _dobropis
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Dobropis", _dobropis, Value)
        End Set
    End Property
    Dim _dobropis As Boolean


    Property CisloPovodnejFA As String Implements iPolDPH.CisloPovodnejFA
        Get
            Return _cisloPovodnejFA
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("CisloPovodnejFA", _cisloPovodnejFA, Value)
        End Set
    End Property
    Dim _cisloPovodnejFA As String

    Property Vyradena As Boolean Implements iPolDPH.Vyradena
        Get
            Return _vyradena
        End Get
        Set(Value As Boolean)
            SetPropertyValue("Vyradena", _vyradena, Value)
        End Set
    End Property
    Dim _vyradena As Boolean

    ''' <summary>
    ''' Joins register number, document kind, document number, date and note with spaces. The
    ''' null-conditional chain yields empty text for a line with no parent, and Datum then returns
    ''' the default date, so the string can still be built for an unattached line.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return PokladnaDoklad?.Pokladna?.Cislo & " " &
                   PokladnaDoklad?.DruhDokladu?.Druh & " " &
                   PokladnaDoklad?.CisloDokladu.ToString & " " &
                   Datum.ToString("d.M.yyyy") & " " &
                   Poznamka
        End Get
    End Property

    ''' <summary>
    ''' XPO association end; the parent's line collection is the other end, and its count feeds the
    ''' one-line rules in NastavZjednodusenyERP and NastavPodlaPredkontacie.
    ''' </summary>
    <Association("Pokladna-Polozky")>
    Public Property PokladnaDoklad As tPokladnicnyDoklad
        Get
            Return _pokladnaDoklad
        End Get
        Set(ByVal Value As tPokladnicnyDoklad)
            SetPropertyValue("PokladnaDoklad", _pokladnaDoklad, Value)
        End Set
    End Property
    Dim _pokladnaDoklad As tPokladnicnyDoklad
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Polozka", "Položka")>
    <ShowInGrid(InGrid.DruheMiesto)>
    <Indexed()>
    Public Property Polozka As Integer
        Get
            Return _Polozka
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Polozka", _Polozka, Value)
        End Set
    End Property
    Dim _Polozka As Integer
    ''' <summary>
    ''' A change reaches NastavPohybyPrijem through OnChanged, which derives PrijemCM or the base
    ''' and tax from it.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Prijem", "Príjem")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Prijem", _prijem, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Vydaj", "Výdaj")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Vydaj", _vydaj, Value)
        End Set
    End Property

    ''' <summary>
    ''' A change reaches NastavPohybyPrijemCM, which recomputes Prijem from it at the document rate.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PrijemCM", "Príjem v CM")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property PrijemCM As Decimal
        Get
            Return _prijemCM
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PrijemCM", _prijemCM, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "VydajCM", "Výdaj v CM")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property VydajCM As Decimal
        Get
            Return _vydajCM
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("VydajCM", _vydajCM, Value)
        End Set
    End Property


    ''' <summary>
    ''' A change makes OnChanged copy the template's account, HS, note, rate and related defaults
    ''' onto the line through NastavPodlaPredkontacie.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Predkontacia", "Predkontácia")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property PredkontaciaPU As tPredkontaciaPU Implements iPolSaldo.PredkontaciaPU
        Get
            Return _predkontacia
        End Get
        Set(ByVal Value As tPredkontaciaPU)
            SetPropertyValue("PredkontaciaPU", _predkontacia, Value)
        End Set
    End Property
    Dim _predkontacia As tPredkontaciaPU

    ''' <summary>
    ''' When the chosen account carries an HS, OnChanged copies it onto the line right away.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Ucet", "Účet")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Ucet As tUcetAnalytika Implements iPolSaldo.Ucet
        Get
            Return _Ucet
        End Get
        Set(ByVal Value As tUcetAnalytika)
            SetPropertyValue("Ucet", _Ucet, Value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing for a line with no parent; a parent without a register is dereferenced, so it must
    ''' have one.
    ''' </summary>
    Public ReadOnly Property UcetUhrada() As tUcetAnalytika Implements iPolSaldo.UcetUhrada
        Get
            Return PokladnaDoklad?.Pokladna.Ucet
        End Get
    End Property

    ''' <summary>
    ''' Not stored. It is set only from OnChanged when DphPlnenie changes, picking the plnenie's
    ''' account that matches the rate's type and level.
    ''' </summary>
    <NonPersistent()>
    <MemberDesignTimeVisibility(False)>
    Property UcetDPH As tUcetAnalytika

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "HS", "HS")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property HS As tHS Implements iPolSaldo.HS
        Get
            Return _HS
        End Get
        Set(ByVal Value As tHS)
            SetPropertyValue("HS", _HS, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Zakazka", "Zákazka")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Zakazka As tPripad Implements iPolSaldo.Zakazka
        Get
            Return _Zakazka
        End Get
        Set(ByVal Value As tPripad)
            SetPropertyValue("Zakazka", _Zakazka, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Poznamka As String Implements iPolSaldo.Poznamka
        Get
            Return _poznamka
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Poznamka", _poznamka, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Komu", "Komu")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public Property Komu As String
        Get
            Return _komu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Komu", _komu, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PrijemZaklad", "Príjem základ")>
    <ShowInGrid(InGrid.DruheMiesto)>
    <GroupField(STR_Dph)>
    Public Property PrijemZaklad As Decimal
        Get
            Return _prijemZaklad
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PrijemZaklad", _prijemZaklad, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "VydajZaklad", "Výdaj základ")>
    <ShowInGrid(InGrid.DruheMiesto)>
    <GroupField(STR_Dph)>
    Public Property VydajZaklad As Decimal
        Get
            Return _VydajZaklad
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("VydajZaklad", _VydajZaklad, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "PrijemDPH", "Príjem DPH")>
    <ShowInGrid(InGrid.DruheMiesto)>
    <GroupField(STR_Dph)>
    Public Property PrijemDPH As Decimal
        Get
            Return _prijemDPH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PrijemDPH", _prijemDPH, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "VydajDPH", "Výdaj DPH")>
    <ShowInGrid(InGrid.DruheMiesto)>
    <GroupField(STR_Dph)>
    Public Property VydajDPH As Decimal
        Get
            Return _VydajDPH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("VydajDPH", _VydajDPH, Value)
        End Set
    End Property

    Property DphSadzba As tDphSadzba Implements iPolDPH.DphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(ByVal Value As tDphSadzba)
            SetPropertyValue("DphSadzba", _dphSadzba, Value)
        End Set
    End Property

    Property Koeficient As Boolean Implements iPolDPH.Koeficient
        Get
            Return _koeficient
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Koeficient", _koeficient, Value)
        End Set
    End Property

    Property PomernyOdpocet As Decimal Implements iPolDPH.PomernyOdpocet
        Get
            Return _pomernyOdpocet
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PomernyOdpocet", _pomernyOdpocet, Value)
        End Set
    End Property

    Property PomernyOdpocetZaklad As Decimal Implements iPolDPH.PomernyOdpocetZaklad
        Get
            Return _pomernyOdpocetZaklad
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PomernyOdpocetZaklad", _pomernyOdpocetZaklad, Value)
        End Set
    End Property

    Property BezKrateniaZakladu As Boolean Implements iPolDPH.BezKrateniaZakladu
        Get
            Return _BezKrateniaZakladu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("BezKrateniaZakladu", _BezKrateniaZakladu, Value)
        End Set
    End Property
    Dim _BezKrateniaZakladu As Boolean

    Property DphPlnenie As tDphPlnenie Implements iPolDPH.DphPlnenie
        Get
            Return _dphPlnenie
        End Get
        Set(ByVal Value As tDphPlnenie)
            SetPropertyValue("DphPlnenie", _dphPlnenie, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Saldo", "Saldo")>
    <ClearReference()>
    <Nekopirovat()>
    Public Property Saldo As tSaldo Implements iPolSaldo.Saldo
        Get
            Return _Saldo
        End Get
        Set(ByVal Value As tSaldo)
            SetPropertyValue("Saldo", _Saldo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes XPO treat the referenced payment object as part of this line, so it is
    ''' deleted together with it.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Uhrada", "Úhrada")>
    <ClearReference()>
    <Aggregated()>
    <Nekopirovat()>
    Public Property Uhrada As tSaldoPol Implements iPolSaldo.Uhrada
        Get
            Return _Uhrada
        End Get
        Set(ByVal Value As tSaldoPol)
            SetPropertyValue("Uhrada", _Uhrada, Value)
        End Set
    End Property

    <Size(25)>
    Property VS As String Implements iPolSaldo.VS
        Get
            Return _VS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("VS", _VS, Value)
        End Set
    End Property

    <Size(8), Indexed, Nekopirovat()>
    Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Zaznam", _zaznam, Value)
        End Set
    End Property

    ''' <summary>
    ''' Has no storage of its own. Reads and writes go straight to the parent document, so setting
    ''' it on one line changes it for every line of that document.
    ''' </summary>
    Public Property Organizacia As tOrganizacia Implements iPolSaldo.Organizacia, iPolDPH.Organizacia
        Set(ByVal value As tOrganizacia)
            PokladnaDoklad.Organizacia = value
        End Set
        Get
            Return PokladnaDoklad.Organizacia
        End Get
    End Property

    ''' <summary>
    ''' Returns the magnitude of the receipt when it is non-zero, otherwise that of the payout; for
    ''' example Prijem 0 and Vydaj -40 gives 40, and both zero gives 0 because a Decimal set to
    ''' Nothing is 0. The setter ignores its value.
    ''' </summary>
    <NonPersistent()>
    Public Property CiastkaAbs As Decimal Implements iPolSaldo.CiastkaAbs
        Get
            Dim cena As Decimal = Nothing
            If Prijem > 0 Then
                cena = Prijem
            ElseIf Prijem < 0 Then
                cena = -Prijem
            ElseIf Vydaj > 0 Then
                cena = Vydaj
            ElseIf Vydaj < 0 Then
                cena = -Vydaj
            End If
            Return cena
        End Get
        Set(value As Decimal)
            'Nevadí
        End Set
    End Property

    ''' <summary>
    ''' Picks the side by the parent's direction: Vydaj when PV is Výdaj, otherwise Prijem,
    ''' including for Nič. Writing it goes through the Prijem or Vydaj setter, so the usual
    ''' OnChanged recalculation follows.
    ''' </summary>
    <NonPersistent()>
    Public Property Ciastka As Decimal Implements iPolSaldo.Ciastka
        Get
            Return If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, Vydaj, Prijem)
        End Get
        Set(value As Decimal)
            If PokladnaDoklad.PV = ePoklPohyb.Výdaj Then
                Vydaj = value
            Else
                Prijem = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same choice as CiastkaAbs applied to the CM amounts; the setter ignores its value.
    ''' </summary>
    <NonPersistent()>
    Public Property CiastkaCMAbs As Decimal Implements iPolSaldo.CiastkaCMAbs
        Get
            Dim cmCena As Decimal = Nothing
            If PrijemCM > 0 Then
                cmCena = PrijemCM
            ElseIf PrijemCM < 0 Then
                cmCena = -PrijemCM
            ElseIf VydajCM > 0 Then
                cmCena = VydajCM
            ElseIf VydajCM < 0 Then
                cmCena = -VydajCM
            End If
            Return cmCena
        End Get
        Set(value As Decimal)
            'Nevadí
        End Set
    End Property

    ''' <summary>
    ''' CM counterpart of Ciastka; writes go through PrijemCM or VydajCM and so reach the CM edit
    ''' routines.
    ''' </summary>
    <NonPersistent()>
    Public Property CiastkaCM As Decimal Implements iPolSaldo.CiastkaCM
        Get
            Return If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, VydajCM, PrijemCM)
        End Get
        Set(value As Decimal)
            If PokladnaDoklad.PV = ePoklPohyb.Výdaj Then
                VydajCM = value
            Else
                PrijemCM = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Hides the base Uow with the narrower UnitOfWorkEcoSun type that DajDphPlnenie needs for its
    ''' session-level plnenie members; DirectCast throws if the session is of another type.
    ''' </summary>
    Public Shadows ReadOnly Property Uow() As UnitOfWorkEcoSun Implements iPolSaldo.Uow
        Get
            Return DirectCast(MyBase.Uow, UnitOfWorkEcoSun)
        End Get
    End Property

    Public ReadOnly Property Mena() As tMena Implements iPolSaldo.Mena
        Get
            Return PokladnaDoklad.Mena
        End Get
    End Property

    Public ReadOnly Property Kurz() As Decimal Implements iPolSaldo.Kurz
        Get
            Return PokladnaDoklad.Kurz
        End Get
    End Property

    ''' <summary>
    ''' Príjem when money comes in, meaning a positive receipt or a negative payout in either
    ''' currency; otherwise Výdaj, including when everything is zero. For example Vydaj -10 gives
    ''' Príjem.
    ''' </summary>
    Public ReadOnly Property TypPlatby() As eTypPlatbySaldo Implements iPolSaldo.TypPlatby
        Get
            Return CType(If(Prijem > 0 Or PrijemCM > 0 Or Vydaj < 0 Or VydajCM < 0, eTypPlatbySaldo.Príjem, eTypPlatbySaldo.Výdaj), eTypPlatbySaldo)
        End Get
    End Property

    Public ReadOnly Property Datum() As DateTime Implements iPolSaldo.Datum
        Get
            ' An unattached line reports the default DateTime.
            If PokladnaDoklad Is Nothing Then Return Nothing
            Return PokladnaDoklad.Datum
        End Get
    End Property

    Public ReadOnly Property FormaUhrady() As eFormaUhrady Implements iPolSaldo.FormaUhrady
        Get
            ' Constant; a cash line never reports another payment form.
            Return eFormaUhrady.HOT
        End Get
    End Property

    Public ReadOnly Property CisloDokladu() As Long Implements iPolSaldo.CisloDokladu
        Get
            Return PokladnaDoklad.CisloDokladu
        End Get
    End Property

    Public ReadOnly Property DruhDokladu() As tDruhUctDokladu Implements iPolSaldo.DruhDokladu
        Get
            Return PokladnaDoklad.DruhDokladu
        End Get
    End Property

    ''' <summary>
    ''' XPO evaluates this expression. It gives a space when Ucet.Saldo is false, '!' when there is
    ''' no Uhrada and 'A' when there is one; EvaluateAlias runs the same expression on the loaded
    ''' object.
    ''' </summary>
    <PersistentAlias("IIf(Ucet.Saldo=false,' ',IIf(IsNullOrEmpty(Uhrada),'!','A'))")>
    <ShowInGrid(InGrid.DruheMiesto)>
    Public ReadOnly Property S As String Implements iPolSaldo.S
        Get
            Return CStr(EvaluateAlias("S"))
        End Get
    End Property

#End Region

#Region "Metódy"

    ''' <summary>
    ''' Resets the parent to direction Nič and clears its number and kind when three things hold:
    ''' all eight amounts sum to zero, zero lines are not allowed, and the parent has no DokladFS.
    ''' The next non-zero edit then gets a fresh number from NastavDruhCislo. It tests the sum, so
    ''' Prijem 10 with Vydaj -10 also counts as zero.
    ''' </summary>
    Private Sub KontrolaZiadnehoPohybu()
        If Prijem + PrijemDPH + PrijemZaklad + PrijemCM + Vydaj + VydajDPH + VydajZaklad + VydajCM = 0 And
           Not PovolNulovePolozky And PokladnaDoklad.DokladFS Is Nothing Then
            PokladnaDoklad.PV = ePoklPohyb.Nič
            PokladnaDoklad.CisloDokladu = Nothing
            PokladnaDoklad.DruhDokladu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs only outside another round and when some receipt amount is non-zero or zero lines are
    ''' allowed. It marks the parent as a receipt. If payout amounts exist, or the parent lacks a
    ''' number or kind, it renumbers the parent, reselects DphPlnenie and zeroes the payout base,
    ''' tax and total. It then derives the other receipt amounts from the one named by propertyName
    ''' and finishes in PrepoctyPoZmeneCiastky.
    ''' </summary>
    Private Sub NastavPohybyPrijem(propertyName As String)
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If Prijem <> 0 Or PrijemDPH <> 0 Or PrijemZaklad <> 0 Or PrijemCM <> 0 Or PovolNulovePolozky Then
                ' Set before any nested write below, so the OnChanged calls those writes raise
                ' return without starting another round.
                PrebiehaPohyb = ePoklPohyb.Príjem
                PokladnaDoklad.PV = ePoklPohyb.Príjem
                If Vydaj <> 0 Or VydajDPH <> 0 Or VydajZaklad <> 0 Or VydajCM <> 0 _
                    Or PokladnaDoklad.CisloDokladu = Nothing Or PokladnaDoklad.DruhDokladu Is Nothing Then
                    ' PV is already Príjem here, so DajDphPlnenie picks the receipt-side plnenie.
                    PokladnaDoklad.NastavDruhCislo()
                    DphPlnenie = DajDphPlnenie()
                    Vydaj = 0
                    VydajDPH = 0
                    VydajZaklad = 0
                End If

                If propertyName = "Prijem" Then
                    ' With a currency, a non-zero rate and no closing exchange difference, editing
                    ' Prijem only refreshes PrijemCM and leaves base and tax as they were.
                    ' Otherwise PrepoctyOasis derives the base from the total and the tax is the
                    ' difference; for example total 120 with base 100 gives tax 20.
                    If PokladnaDoklad.Kurz <> 0 AndAlso PokladnaDoklad.Mena IsNot Nothing AndAlso
                       PokladnaDoklad.ZavierkovyKurzovyRozdiel = False Then
                        PrijemCM = PrepoctyOasis.DajCenuZTuzemskej(Prijem, PokladnaDoklad.Kurz, ZaokruhlenieCien)
                    Else
                        PrepoctyOasis.VypocitajCenyZhora(PrijemZaklad, Prijem, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        PrijemDPH = Prijem - PrijemZaklad
                    End If
                End If

                If propertyName = "PrijemZaklad" Then
                    ' A non-payer works with the session's rate whose Percento is 0 instead of the
                    ' line's DphSadzba.
                    If AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH Then
                        Dim NulovaSadzba As tDphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0D))
                        ' Calls VypocitajCenyZdola and then VypocitajCenyZhora on the same base
                        ' and total pair, so the pair ends as the Zhora pass leaves it; the tax is
                        ' then total minus base.
                        PrepoctyOasis.VypocitajCenyZdola(PrijemZaklad, Prijem, NulovaSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                        PrepoctyOasis.VypocitajCenyZhora(PrijemZaklad, Prijem, NulovaSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        PrijemDPH = Prijem - PrijemZaklad
                    Else
                        PrepoctyOasis.VypocitajCenyZdola(PrijemZaklad, Prijem, DphSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                        PrepoctyOasis.VypocitajCenyZhora(PrijemZaklad, Prijem, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        PrijemDPH = Prijem - PrijemZaklad
                    End If
                End If

                ' Editing the tax keeps the base and moves the total: base 100 with tax 25 gives
                ' total 125.
                If propertyName = "PrijemDPH" Then
                    Prijem = PrijemZaklad + PrijemDPH
                End If

                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared tail of the four edit routines. It may reset an all-zero parent, pushes totals up
    ''' through Prepocet, clears the guard, calls the parent's UI callback and ends the edit. The
    ''' guard is clear before the callback runs, so writes made during the callback are handled as
    ''' new edits.
    ''' </summary>
    Private Sub PrepoctyPoZmeneCiastky()
        KontrolaZiadnehoPohybu()
        Prepocet()

        PrebiehaPohyb = ePoklPohyb.Nič
        If PokladnaDoklad.FuncAktualizujUI IsNot Nothing Then PokladnaDoklad.FuncAktualizujUI.Invoke()

        EndEdit()
    End Sub

    ''' <summary>
    ''' Mirror of NastavPohybyPrijem for payouts, except that an all-zero payout never proceeds,
    ''' even when PovolNulovePolozky is set.
    ''' </summary>
    Private Sub NastavPohybyVydaj(propertyName As String)
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If Vydaj <> 0 Or VydajDPH <> 0 Or VydajZaklad <> 0 Or VydajCM <> 0 Then
                PrebiehaPohyb = ePoklPohyb.Výdaj
                PokladnaDoklad.PV = ePoklPohyb.Výdaj
                If Prijem <> 0 Or PrijemDPH <> 0 Or PrijemZaklad <> 0 Or PrijemCM <> 0 _
                    Or PokladnaDoklad.CisloDokladu = Nothing Or PokladnaDoklad.DruhDokladu Is Nothing Then
                    PokladnaDoklad.NastavDruhCislo()
                    DphPlnenie = DajDphPlnenie()
                    Prijem = 0
                    PrijemDPH = 0
                    PrijemZaklad = 0
                End If

                If propertyName = "Vydaj" Then
                    If PokladnaDoklad.Kurz <> 0 AndAlso PokladnaDoklad.Mena IsNot Nothing AndAlso
                       PokladnaDoklad.ZavierkovyKurzovyRozdiel = False Then
                        VydajCM = PrepoctyOasis.DajCenuZTuzemskej(Vydaj, PokladnaDoklad.Kurz, ZaokruhlenieCien)
                    Else
                        PrepoctyOasis.VypocitajCenyZhora(VydajZaklad, Vydaj, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        VydajDPH = Vydaj - VydajZaklad
                    End If
                End If

                If propertyName = "VydajZaklad" Then
                    If AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH Then
                        Dim NulovaSadzba As tDphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0D))
                        PrepoctyOasis.VypocitajCenyZdola(VydajZaklad, Vydaj, NulovaSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                        PrepoctyOasis.VypocitajCenyZhora(VydajZaklad, Vydaj, NulovaSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        VydajDPH = Vydaj - VydajZaklad
                    Else
                        PrepoctyOasis.VypocitajCenyZdola(VydajZaklad, Vydaj, DphSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                        PrepoctyOasis.VypocitajCenyZhora(VydajZaklad, Vydaj, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                        VydajDPH = Vydaj - VydajZaklad
                    End If
                End If

                If propertyName = "VydajDPH" Then
                    Vydaj = VydajZaklad + VydajDPH
                End If

                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public counterpart for a foreign-currency receipt edit. It zeroes all four payout amounts,
    ''' including VydajCM, leaves DphPlnenie as it is, then converts PrijemCM to Prijem at the
    ''' document rate. That write raises OnChanged, where the guard stops NastavPohybyPrijem from
    ''' deriving base and tax, but NastavZjednodusenyERP still runs.
    ''' </summary>
    Public Sub NastavPohybyPrijemCM()
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If Prijem <> 0 Or PrijemDPH <> 0 Or PrijemZaklad <> 0 Or PrijemCM <> 0 Then
                PrebiehaPohyb = ePoklPohyb.Príjem
                PokladnaDoklad.PV = ePoklPohyb.Príjem
                If Vydaj <> 0 Or VydajDPH <> 0 Or VydajZaklad <> 0 Or VydajCM <> 0 _
                    Or PokladnaDoklad.CisloDokladu = Nothing Or PokladnaDoklad.DruhDokladu Is Nothing Then
                    PokladnaDoklad.NastavDruhCislo()
                    Vydaj = 0
                    VydajDPH = 0
                    VydajZaklad = 0
                    VydajCM = 0
                End If

                Prijem = PrepoctyOasis.DajCenuZoZahranicnej(PrijemCM, PokladnaDoklad.Kurz, ZaokruhlenieCien)

                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Payout mirror of NastavPohybyPrijemCM: it zeroes all receipt amounts when a new direction
    ''' starts and converts VydajCM to Vydaj at the document rate.
    ''' </summary>
    Public Sub NastavPohybyVydajCM()
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If Vydaj <> 0 Or VydajDPH <> 0 Or VydajZaklad <> 0 Or VydajCM <> 0 Then
                PrebiehaPohyb = ePoklPohyb.Výdaj
                PokladnaDoklad.PV = ePoklPohyb.Výdaj
                If Prijem <> 0 Or PrijemDPH <> 0 Or PrijemZaklad <> 0 Or PrijemCM <> 0 _
                    Or PokladnaDoklad.CisloDokladu = Nothing Or PokladnaDoklad.DruhDokladu Is Nothing Then
                    PokladnaDoklad.NastavDruhCislo()
                    Prijem = 0
                    PrijemDPH = 0
                    PrijemZaklad = 0
                    PrijemCM = 0
                End If

                Vydaj = PrepoctyOasis.DajCenuZoZahranicnej(VydajCM, PokladnaDoklad.Kurz, ZaokruhlenieCien)

                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches by property name after the base handler. Nothing below runs while
    ''' AplikacnaLogikaVypnuta is set, but the base call always does.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then Return

        If propertyName = "Ucet" Then
            If Not Ucet?.HS Is Nothing Then
                HS = Ucet.HS
                EndEdit()
            End If
        End If

        If propertyName = "Dobropis" Then
            If Dobropis Then
                CharakterPolozky = eCharakterPolozky.Dobropis
            Else
                CharakterPolozky = eCharakterPolozky.Základná
            End If
        End If

        ' NastavZjednodusenyERP runs after the routine, so it sees the direction just set. It also
        ' runs for the nested writes made inside a routine, where the routine itself returns
        ' early.
        If propertyName = "Prijem" Or propertyName = "PrijemDPH" Or propertyName = "PrijemZaklad" Then
            NastavPohybyPrijem(propertyName)
            NastavZjednodusenyERP()
        End If

        If propertyName = "PrijemCM" Then
            NastavPohybyPrijemCM()
        End If

        If propertyName = "Vydaj" Or propertyName = "VydajDPH" Or propertyName = "VydajZaklad" Then
            NastavPohybyVydaj(propertyName)
            NastavZjednodusenyERP()
        End If

        If propertyName = "VydajCM" Then
            NastavPohybyVydajCM()
        End If

        If propertyName = "PredkontaciaPU" Then
            ' Passes the shared oznam field so any mismatch warning ends up there.
            NastavPodlaPredkontacie(oznam)
            EndEdit()
        End If

        If propertyName = "DphPlnenie" Then
            ' Picks the tax account by the rate's type. For Znížená, the level chooses between the
            ' two reduced-rate accounts, and an unmatched level leaves UcetDPH as it was.
            If Not DphPlnenie Is Nothing Then
                'Nastavovanie účtu pri zmene DPH Plnenia
                Select Case DphSadzba?.TypDph
                    Case eDphTyp.Nulová
                        UcetDPH = Nothing
                    Case eDphTyp.Znížená
                        Select Case DphSadzba.Uroven
                            Case eDphUroven.Prvá
                                UcetDPH = DphPlnenie.UcetDphZnizena
                            Case eDphUroven.Druhá
                                UcetDPH = DphPlnenie.UcetDphDruhaZnizena
                        End Select
                    Case eDphTyp.Základná
                        UcetDPH = DphPlnenie.UcetDphZakladna
                End Select

                EndEdit()
            End If
        End If

        ' Reselects DphPlnenie and the ERP flags, then re-splits the current side according to the
        ' parent's DphVypocet. Zdola recomputes from the base, while Zhora and Nepočítať recompute
        ' from the total. ZachovanieCien reruns the receipt or payout routine as if the total had
        ' been edited, and entry in a foreign currency skips the re-split.
        If propertyName = "DphSadzba" Then
            DphPlnenie = DajDphPlnenie()
            NastavZjednodusenyERP()
            If PokladnaDoklad.DphVypocet = eDphVypocet.Zdola Then
                If PokladnaDoklad.ZadavatVCudzejMene Then
                Else
                    If PokladnaDoklad.PV = ePoklPohyb.Príjem Then
                        PrepoctyOasis.VypocitajCenyZdola(PrijemZaklad, Prijem, DphSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                    Else
                        PrepoctyOasis.VypocitajCenyZdola(VydajZaklad, Vydaj, DphSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
                    End If
                End If

                EndEdit()
            End If

            If PokladnaDoklad.DphVypocet = eDphVypocet.Zhora Or PokladnaDoklad.DphVypocet = eDphVypocet.Nepočítať Then

                If PokladnaDoklad.ZadavatVCudzejMene Then
                Else
                    If PokladnaDoklad.PV = ePoklPohyb.Príjem Then
                        PrepoctyOasis.VypocitajCenyZhora(PrijemZaklad, Prijem, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                    Else
                        PrepoctyOasis.VypocitajCenyZhora(VydajZaklad, Vydaj, DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
                    End If
                End If

                EndEdit()
            End If

            If PokladnaDoklad.DphVypocet = eDphVypocet.ZachovanieCien Then
                If PokladnaDoklad.ZadavatVCudzejMene Then
                Else
                    If PokladnaDoklad.PV = ePoklPohyb.Príjem Then
                        ' Only an existing direction is re-split; a parent with PV Nič is left
                        ' alone.
                        NastavPohybyPrijem("Prijem")
                    ElseIf PokladnaDoklad.PV = ePoklPohyb.Výdaj Then
                        NastavPohybyVydaj("Vydaj")
                    End If
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Copies the template's defaults onto the line. Account, HS, note, rate and the four ratio
    ''' settings are overwritten unconditionally, while organization and order are set only when the
    ''' template has them. Setting DphSadzba here raises its own OnChanged, which reselects
    ''' DphPlnenie and may re-split amounts.
    ''' </summary>
    Public Sub NastavPodlaPredkontacie(ByRef Oznam As String)
        If PredkontaciaPU Is Nothing Then Return
        Ucet = PredkontaciaPU.Ucet
        HS = DataSpolfunEcoSun.DajHS(Ucet, PredkontaciaPU.HS)

        Poznamka = PredkontaciaPU.Nazov

        If Not PredkontaciaPU.Organizacia Is Nothing Then Organizacia = PredkontaciaPU.Organizacia

        DphSadzba = PredkontaciaPU.DphSadzba

        If Not PredkontaciaPU.Zakazka Is Nothing Then Zakazka = PredkontaciaPU.Zakazka

        ' A zero-type rate is exempt, so such a template never overrides the parent's
        ' simplified-document flag; otherwise the parent takes the template's value.
        If PredkontaciaPU?.ZjednodusenyDoklad <> PokladnaDoklad.ZjednodusenyDoklad AndAlso
            (DphSadzba Is Nothing OrElse DphSadzba.TypDph <> eDphTyp.Nulová) Then
            ' The warning is only written when the document has other lines; the parent flag
            ' changes either way, so the last line edited decides it.
            If PokladnaDoklad.Polozky.Count > 1 Then Oznam = "Pozor, položky nemajú zhodu v príznaku zjednodušený doklad, na doklade sa uplatní pravidlo podľa poslednej položky."
            PokladnaDoklad.ZjednodusenyDoklad = PredkontaciaPU.ZjednodusenyDoklad
        End If

        ' Same rule as above for the ERP flag, with the same zero-rate exemption.
        If PredkontaciaPU?.ERP <> PokladnaDoklad.ERP AndAlso
            (DphSadzba Is Nothing OrElse DphSadzba.TypDph <> eDphTyp.Nulová) Then
            If PokladnaDoklad.Polozky.Count > 1 Then Oznam = "Pozor, položky nemajú zhodu v príznaku ERP, na doklade sa uplatní pravidlo podľa poslednej položky."
            PokladnaDoklad.ERP = PredkontaciaPU.ERP
        End If

        ' Copied even when the template holds default values, so earlier manual settings on the
        ' line are replaced.
        Koeficient = PredkontaciaPU.Koeficient
        PomernyOdpocet = PredkontaciaPU.PomernyOdpocet
        PomernyOdpocetZaklad = PredkontaciaPU.PomernyOdpocetZaklad
        BezKrateniaZakladu = PredkontaciaPU.BezKrateniaZakladu

    End Sub

    ''' <summary>
    ''' For a non-payer, returns the session's fixed plnenie by direction: Výdaj takes
    ''' DphPlnenieVystupNeplatca and anything else DphPlnenieVstupNeplatca. Otherwise Nepočítať uses
    ''' DajDphPlnenieNepocitat, and the remaining modes use the register's receipt or payout plnenie
    ''' for the rate type. Znížená and Základná share one pair, and the zero type has its own.
    ''' </summary>
    Public Function DajDphPlnenie() As tDphPlnenie
        Dim DphPlnenie As tDphPlnenie = Nothing
        If Not AplikaciaDataEcoSun.PlatcaDPH Then
            DphPlnenie = If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, Uow.DphPlnenieVystupNeplatca, Uow.DphPlnenieVstupNeplatca)
            Return DphPlnenie
        End If

        If PokladnaDoklad.DphVypocet = eDphVypocet.Nepočítať Then
            DphPlnenie = DajDphPlnenieNepocitat()

        Else
            ' No rate, or a type not listed, returns Nothing.
            If Not DphSadzba Is Nothing Then
                Select Case DphSadzba.TypDph
                    Case eDphTyp.Nulová
                        DphPlnenie = If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, PokladnaDoklad.Pokladna.DphPlnenieNulovaVydaj,
                             PokladnaDoklad.Pokladna.DphPlnenieNulovaPrijem)
                    Case eDphTyp.Znížená
                        DphPlnenie = If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, PokladnaDoklad.Pokladna.DphPlnenieVydaj,
                            PokladnaDoklad.Pokladna.DphPlneniePrijem)
                    Case eDphTyp.Základná
                        DphPlnenie = If(PokladnaDoklad.PV = ePoklPohyb.Výdaj, PokladnaDoklad.Pokladna.DphPlnenieVydaj,
                            PokladnaDoklad.Pokladna.DphPlneniePrijem)
                End Select
            End If
        End If
        Return DphPlnenie
    End Function

    ''' <summary>
    ''' Acts only when no template is set, since NastavPodlaPredkontacie sets the flags itself.
    ''' Without a rate, both flags are cleared. A single-line receipt sets ERP and clears
    ''' ZjednodusenyDoklad, and a single-line payout does the reverse. With more lines, a receipt
    ''' still clears ZjednodusenyDoklad and a payout still clears ERP, leaving the other flag as it
    ''' was; direction Nič changes neither flag.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()
        If PredkontaciaPU Is Nothing Then
            If DphSadzba Is Nothing Then
                PokladnaDoklad.ERP = False
                PokladnaDoklad.ZjednodusenyDoklad = False
                Return
            End If

            If PokladnaDoklad.PV = ePoklPohyb.Príjem AndAlso PokladnaDoklad.Polozky?.Count = 1 Then
                PokladnaDoklad.ERP = True
            ElseIf PokladnaDoklad.PV = ePoklPohyb.Výdaj Then
                PokladnaDoklad.ERP = False
            End If

            If PokladnaDoklad.PV = ePoklPohyb.Výdaj AndAlso PokladnaDoklad.Polozky?.Count = 1 Then
                PokladnaDoklad.ZjednodusenyDoklad = True
            ElseIf PokladnaDoklad.PV = ePoklPohyb.Príjem Then
                PokladnaDoklad.ZjednodusenyDoklad = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses code "N02" for payouts and "N01" otherwise and resolves it through DataSpolfunEcoSun
    ''' in this line's session.
    ''' </summary>
    Public Function DajDphPlnenieNepocitat() As tDphPlnenie
        Dim plnenie As String = String.Empty

        If PokladnaDoklad.PV = ePoklPohyb.Výdaj Then
            plnenie = "N02"
        Else
            plnenie = "N01"
        End If
        Return DataSpolfunEcoSun.DajPlnenieNevstupujeDoDPH(plnenie, Uow)
    End Function

    ''' <summary>
    ''' Rounding mode passed to every PrepoctyOasis call in this class; overriding it changes all of
    ''' them at once.
    ''' </summary>
    Public Overridable Function ZaokruhlenieCien() As eZaokruhlenie
        Return eZaokruhlenie.PrepocetNaCelkuNaDolove
    End Function

    ''' <summary>
    ''' The base recalculation always runs. Parent totals (Sumcen) are refreshed only for an
    ''' attached line that is not loading or saving and whose session has application logic on.
    ''' </summary>
    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        If Not IsLoading And Not IsSaving And PokladnaDoklad IsNot Nothing And Not Uow.AplikacnaLogikaVypnuta Then
            PokladnaDoklad.Sumcen()
        End If
    End Sub

    ''' <summary>
    ''' Adds both sides; because the edit routines clear the opposite side, this is normally the
    ''' base of the one active side.
    ''' </summary>
    Public ReadOnly Property CenaBezDph() As Decimal
        Get
            Return PrijemZaklad + VydajZaklad
        End Get
    End Property

    Public ReadOnly Property CenaDph() As Decimal
        Get
            Return Prijem + Vydaj
        End Get
    End Property

    Public Property CharakterPolozky As eCharakterPolozky Implements iPolDPH.CharakterPolozky
        Get
            Return _charakterPolozky
        End Get
        Set(ByVal Value As eCharakterPolozky)
            SetPropertyValue("CharakterPolozky", _charakterPolozky, Value)
        End Set
    End Property

    ''' <summary>
    ''' A line is a prescription only when it has a balance with no payment and that balance
    ''' came from this line (OidZdroj = Oid). Otherwise the template's ZapisDoNorritec applies when
    ''' the line has neither, and Úhrada is the fallback.
    ''' </summary>
    Public ReadOnly Property TypNorritec As eSaldoPolTyp Implements iPolSaldo.TypNorritec
        Get
            If Not Saldo Is Nothing And Uhrada Is Nothing Then
                If Saldo.OidZdroj = Oid Then Return eSaldoPolTyp.Predpis
            End If

            If Not Saldo Is Nothing And Not Uhrada Is Nothing Then Return eSaldoPolTyp.Úhrada
            If Saldo Is Nothing And Uhrada Is Nothing And Not PredkontaciaPU Is Nothing Then
                If PredkontaciaPU.ZapisDoNorritec <> eSaldoPolTyp.Žiadny Then Return CType(PredkontaciaPU.ZapisDoNorritec, eSaldoPolTyp)
            End If
            Return eSaldoPolTyp.Úhrada
        End Get
    End Property

    ''' <summary>
    ''' Udáva čiastku pred rozdelením norritec - čiastka pred alokovaním
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NonPersistent()>
    Public Property CiastkaPredRozdel As Decimal Implements iPolSaldo.CiastkaPredRozdel

    ''' <summary>
    ''' Cash lines never allow splitting, whatever their data.
    ''' </summary>
    Public ReadOnly Property PovolenyRozdel As Boolean Implements iPolSaldo.PovolenyRozdel
        Get
            Return False
        End Get
    End Property

    <NonPersistent()>
    Public Property ValidujSaldo As Boolean Implements iPolSaldo.ValidujSaldo

    ''' <summary>
    ''' False for a line with no parent.
    ''' </summary>
    Public ReadOnly Property Devizova() As Boolean Implements iPolSaldo.Devizova
        Get
            Return If(PokladnaDoklad?.Pokladna.Devizova, False)
        End Get
    End Property

    ''' <summary>
    ''' Returns the amount the tax is computed from. Zhora uses the total (Prijem + Vydaj);
    ''' Nepočítať, Zdola and ZachovanieCien use the base. Any other mode, such as ZdolaAjZhora,
    ''' returns 0.
    ''' </summary>
    Public Function DajCiastkuPreDPH(ByVal lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuPreDPH
        DajCiastkuPreDPH = 0

        Select Case lDphVypocet
            Case eDphVypocet.Nepočítať
                DajCiastkuPreDPH = PrijemZaklad + VydajZaklad
            Case eDphVypocet.Zdola
                DajCiastkuPreDPH = PrijemZaklad + VydajZaklad
            Case eDphVypocet.Zhora
                DajCiastkuPreDPH = Prijem + Vydaj
            Case eDphVypocet.ZachovanieCien
                DajCiastkuPreDPH = PrijemZaklad + VydajZaklad
        End Select
    End Function

    Public Function CelkomPolBezDph() As Decimal Implements iPolDPH.CelkomPolBezDph
        Return PrijemZaklad + VydajZaklad
    End Function

    Public Function CelkomPolDph() As Decimal Implements iPolDPH.CelkomPolDph
        Return Prijem + Vydaj
    End Function

    ''' <summary>
    ''' Scales the home-currency base by Kurz; for example base 100 at Kurz 2 gives 200.
    ''' </summary>
    Public Function CmCelkomPolBezDph() As Decimal Implements iPolDPH.CmCelkomPolBezDph
        Return (PrijemZaklad + VydajZaklad) * PokladnaDoklad.Kurz
    End Function

    Public Function CmCelkomPolDph() As Decimal Implements iPolDPH.CmCelkomPolDph
        Return (PrijemCM + VydajCM) * PokladnaDoklad.Kurz
    End Function

    ''' <summary>
    ''' Same choice as DajCiastkuPreDPH scaled by Kurz, except that Nepočítať and ZachovanieCien use
    ''' the total instead of the base; other modes return 0.
    ''' </summary>
    Public Function DajCiastkuCmPreDPH(ByVal lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuCmPreDPH
        DajCiastkuCmPreDPH = 0

        Select Case lDphVypocet
            Case eDphVypocet.Nepočítať
                DajCiastkuCmPreDPH = (Prijem + Vydaj) * PokladnaDoklad.Kurz
            Case eDphVypocet.Zdola
                DajCiastkuCmPreDPH = (PrijemZaklad + VydajZaklad) * PokladnaDoklad.Kurz
            Case eDphVypocet.Zhora
                DajCiastkuCmPreDPH = (Prijem + Vydaj) * PokladnaDoklad.Kurz
            Case eDphVypocet.ZachovanieCien
                DajCiastkuCmPreDPH = (Prijem + Vydaj) * PokladnaDoklad.Kurz
        End Select
    End Function

    ''' <summary>
    ''' Zdola computes the tax from the base, and Zhora and ZdolaAjZhora compute it from the total,
    ''' both at the line's rate without rounding and giving 0 when there is no rate. Every other
    ''' mode returns total minus base, for example 125 - 100 = 25.
    ''' </summary>
    Public Function DajDPH(ByVal lDphVypocet As eDphVypocet) As Decimal
        DajDPH = 0

        Select Case lDphVypocet
            Case eDphVypocet.Zdola
                If Not DphSadzba Is Nothing Then
                    DajDPH = DatoveFunkcieEcosun.DajDphZoZakladu(CelkomPolBezDph, DphSadzba.Percento, eZaokruhlenie.bez)
                End If
            Case eDphVypocet.Nepočítať
                DajDPH = CelkomPolDph() - CelkomPolBezDph()
            Case eDphVypocet.Zhora, eDphVypocet.ZdolaAjZhora
                If Not DphSadzba Is Nothing Then
                    DajDPH = DatoveFunkcieEcosun.DajDphZCelku(CelkomPolDph, DphSadzba.Percento, eZaokruhlenie.bez)
                End If
            Case eDphVypocet.ZachovanieCien
                DajDPH = CelkomPolDph() - CelkomPolBezDph()
            Case Else
                DajDPH = CelkomPolDph() - CelkomPolBezDph()
        End Select
    End Function


#End Region

End Class
