' Keeps a document that may carry an OBJ number, a PF number or both in step with its items, the
' stock cards those items reserve, its linked documents and its copies in other accounting years.
' Edits pass through OnChanged, which draws or restores CisloOBJ and CisloPF when Typ, OBJ, PF or
' the dates change; OnSaving numbers new records, links cancellations and pushes flags to linked
' documents. OnSaved then recounts delivered quantities, derives the Vybavena code, commits a
' second time with PrvyPrechod cleared so the nested save can be told apart, recalculates the
' queued cards and clones the document into later years. Reservations are reversed with the loaded
' values (OBJPred, PFPred and the items' ...Pred members) and then reapplied with the current
' ones. AplikacnaLogikaVypnuta turns off the logic in OnChanged, OnSaving and OnSaved, and it is
' set on other documents edited from here. The print properties each reuse one collection and
' rebuild it on every read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.Objednavky)>
<NazovTabulky("Doklad OBJ/PF", "Doklady OBJ/PF")>
Partial Public Class tDokladOPF
    Inherits tDoklad

    ''' <summary>
    ''' The numbers are what the StavOBJ column stores, so existing rows depend on them. Vytvorena
    ''' has no explicit value and is therefore 0, the state a document has until something sets
    ''' another. Members marked Browsable(False) are hidden from lists that honour that attribute
    ''' but remain valid stored values.
    ''' </summary>
    Public Enum eStavObjednavky
        <Description("Vytvorená")> Vytvorena
        <Description("Prijatá")> Prijata = 1
        <Description("Expedovaná")> Expedovana = 2
        <Description("Vybavená")> Vybavena = 3
        <Description("Stornovaná")> Storno = 4
        <Description("Čaká sa na tovar")> CakaSaNaTovar = 5
        <Description("Nepotvrdená")> Nepotvrdena = 9
        <Description("Potvrdená")> Potvrdena = 10
        <Description("Pripravená")> Pripravena = 20
        ' s14g002k: names of the other data version the document windows (002, issue 23) use
        <Description("Uhradená")> Uhradene = 30
        ' s15g002n: the Roofing state that fills the items' zero corrections (002 EditODPFV)
        <Browsable(False)> <Description("Zmena položiek")> ZmenaPoloziek = 31
        ' s17g002pd: the other version's state 002's TlacakODPFV gives the source order after printing its copy
        <Browsable(False)> <Description("Kópia vytlačená")> KopiaVytlacena = 32
        ' s18e: the state 002's ImportIneCsvOBRAREL gives an order entered straight into the warehouse
        <System.ComponentModel.Browsable(False)> Zadana = 1850
    End Enum

    ''' <summary>
    ''' Each Description is the one-character code stored in Vybavena. GetSetVybavena converts in
    ''' both directions, and AktualizaciaVybavenosti writes the same codes directly as literals, so
    ''' a changed Description must be matched there.
    ''' </summary>
    Public Enum eVybavena
        <Description("V")> Vybavena
        <Description(" ")> Nevybavena = 1
        <Description("N")> Neplatna = 2
        <Description("+")> Prevybavena = 3
        <Description("-")> CiastocneVybavena = 4
        ''' <summary>
        ''' Fallback member: GetSetVybavena returns it for any stored code that matches no
        ''' Description.
        ''' </summary>
        <Description("")> Prazdne = 5
    End Enum

#Region "Konstruktory"

    ''' <summary>
    ''' Registers a tDokladOPFValidator for this type with ValidatorGlobal and attaches whatever
    ''' validator PridajValidator returns to this object through the base class.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim valid As ValidatorBase = ValidatorGlobal.PridajValidator(New tDokladOPFValidator(GetType(tDokladOPF)))
        MyBase.InitValidator(valid)
    End Sub

    ''' <summary>
    ''' Vytvoril is cleared after the base set-up, and the OBJ branch of OnChanged fills it again
    ''' when OBJ is switched on. When application logic is on and the flag on SpolocneAppDataEcoSun
    ''' is set, the expedition date defaults to Now plus 35 days, time of day included.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Vytvoril = Nothing
        If AplikacnaLogikaVypnuta Then Return
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia Then DatumExpedicie = Now.AddDays(35)
    End Sub

#End Region

    ''' <summary>
    ''' Holds the stock cards touched by this save, keyed by Oid so that a card shared by several
    ''' items is recalculated once. It is cleared at the start of a first pass and read by
    ''' PrepocetRezervacii after the second commit in OnSaved.
    ''' </summary>
    Private KartyNaPrepocet As New Dictionary(Of Guid, tKarta)
    ''' <summary>
    ''' Set by PrepocetVybavenosti so that the OnSaved raised by that method's own commit skips its
    ''' recount and cloning chain.
    ''' </summary>
    Private FunkciaPrepocet As Boolean = False
    ''' <summary>
    ''' Starts True. OnSaving sets it False for new records and when OBJ changed since loading;
    ''' after that, AktualizujDoklad touches stock only on a first pass.
    ''' </summary>
    Private OpravaObj As Boolean = True
    ''' <summary>
    ''' True on the first save of a pair. OnSaved clears it before its internal commit, and the
    ''' nested OnSaved sets it back; this is how the second pass is recognised.
    ''' </summary>
    Protected PrvyPrechod As Boolean = True

    Public FuncVyberPolozky As Func(Of tDokladOPF, List(Of tPolOPF)) = Nothing

    <NonPersistent>
    Public RozbijatPolozkyJaldebex As Boolean = False

    ''' <summary>
    ''' When True, SetCislo leaves CisloPF alone even for PF documents, so a CisloPF set from
    ''' outside survives saving.
    ''' </summary>
    <NonPersistent>
    Public NenastavujAutomatickeCisloPF As Boolean = False

    ''' <summary>
    ''' When set, a document whose type has TrvalaObjednavka is marked "V" by
    ''' AktualizaciaVybavenosti. Without it, such documents keep their Vybavena untouched.
    ''' </summary>
    <NonPersistent>
    Public prebiehaGenerovanieDL As Boolean = False

    ''' <summary>
    ''' A document already carried into another year (Preneseny) may always be edited inside a
    ''' locked period; otherwise the current user's setting decides.
    ''' </summary>
    Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean

        If Preneseny Then Return True
        Return CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ

    End Function

    Private _vS As String
    <Size(50)>
    Public Property VS As String
        Get
            Return _vS
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VS), _vS, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the CisloOBJ of the document this one cancels. NastavDobropis marks the current
    ''' document invalid when this is filled, and OnDeleting uses it to find that document and undo
    ''' the link.
    ''' </summary>
    Private _cisloPovodnejOBJ As String
    <GroupField("Čísla")>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloPovodnejOBJ), "Číslo pôvodnej OBJ")>
    <Size(20)>
    <Nekopirovat>
    Public Property CisloPovodnejOBJ As String
        Get
            Return _cisloPovodnejOBJ
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloPovodnejOBJ), _cisloPovodnejOBJ, value)
        End Set
    End Property

    Private _pociatocnyStav As Boolean
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(PociatocnyStav), "Počiatočný stav")>
    Public Property PociatocnyStav As Boolean
        Get
            Return _pociatocnyStav
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PociatocnyStav), _pociatocnyStav, value)
        End Set
    End Property

    ''' <summary>
    ''' Written on the cancelled document by NastavDobropis with the cancelling document's CisloOBJ.
    ''' Reset to 0 by OnDeleting and by Kopia.
    ''' </summary>
    Private _cisloDobropisu As Long
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Čísla")>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloDobropisu), "Číslo dobropisu")>
    <Nekopirovat>
    <FilterLookup>
    Public Property CisloDobropisu As Long
        Get
            Return _cisloDobropisu
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloDobropisu), _cisloDobropisu, value)
        End Set
    End Property

    ''' <summary>
    ''' The default 0 means Vytvorena. Besides direct edits, it is set by the state routine at the
    ''' end of the Sklad region, copied to source-year documents and to clones, and set to Storno in
    ''' NastavDobropis under a flag.
    ''' </summary>
    Private _stavOBJ As eStavObjednavky
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(StavOBJ), "Stav objednávky")>
    <GroupField("Príznaky")>
    <Nekopirovat>
    <HromadnaZmenaPovolena(aKeyName:="Oid")>
    Public Property StavOBJ As eStavObjednavky
        Get
            Return _stavOBJ
        End Get
        Set(value As eStavObjednavky)
            SetPropertyValue(NameOf(StavOBJ), _stavOBJ, value)
        End Set
    End Property

    Private _spz As String
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(SPZ), "ŠPZ")>
    <Size(50)>
    Public Property SPZ() As String
        Get
            Return _spz
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SPZ), _spz, value)
        End Set
    End Property

    Private _vodic As String
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(Vodic), "Vodič")>
    <Size(50)>
    Public Property Vodic() As String
        Get
            Return _vodic
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Vodic), _vodic, value)
        End Set
    End Property

    ''' <summary>
    ''' Sums DodaneKorekcia_mj over all items, so corrections that cancel out give False, for
    ''' example +2 on one item and -2 on another.
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(DodaneKorekcia_mj)<>0")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(MaKorekciu), "Má korekciu")>
    Public ReadOnly Property MaKorekciu As Boolean
        Get
            Return EvaluateAlias(NameOf(MaKorekciu))
        End Get
    End Property

    ''' <summary>
    ''' Builds the text "possible/needed". The first count takes items with 0 &lt; PotrebneDodat
    ''' &lt;= MozneDodat, the second takes every item with PotrebneDodat &gt; 0. Items needing 5, 3
    ''' and 0, with MozneDodat 5, 1 and 9, give "1/2".
    ''' </summary>
    <PersistentAlias("Concat(ToStr([Polozky][([PotrebneDodat] > 0) And ([PotrebneDodat] <= [MozneDodat])].Count()),'/',ToStr([Polozky][PotrebneDodat>0].Count()))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(MozneDodatPocetPoloziek), "Počet položiek ktoré je možné dodať")>
    Public ReadOnly Property MozneDodatPocetPoloziek As String
        Get
            Return EvaluateAlias(NameOf(MozneDodatPocetPoloziek))
        End Get
    End Property

    ''' <summary>
    ''' Compares totals, not single items. Needed 10 and scanned 10 gives OK even if the split
    ''' between items differs, and scanned 4 gives the partial text. Nothing scanned gives the
    ''' no-check text, and so does nothing needed with nothing scanned.
    ''' </summary>
    <PersistentAlias("iif([Polozky].Sum(PotrebneDodat)<>0 and [Polozky].Sum(PotrebneDodat) = [Polozky].Sum(MnozstvoScan), 'OK', iif([Polozky].Sum(MnozstvoScan) <> 0, 'Čiastočne v poriadku', 'Bez kontroly'))")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", NameOf(KontrolaScan), "Kontrola množstva zo skenera")>
    <GroupField("Príznaky")>
    Public ReadOnly Property KontrolaScan As String
        Get
            Return EvaluateAlias(NameOf(KontrolaScan))
        End Get
    End Property

    ''' <summary>
    ''' Falls back to the home currency code from the global settings when the document has no Mena.
    ''' The result is Nothing if no home currency is set either.
    ''' </summary>
    <VisibleForReport>
    Public ReadOnly Property MenaDokladu As String
        Get
            If (Mena Is Nothing) Then
                Return (CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.DomacaMena?.KodMeny)
            End If
            Return Mena.KodMeny
        End Get
    End Property

    ''' <summary>
    ''' Percentage of the total taken as an advance. A change runs NapocitajZalohu through
    ''' OnChanged, which overwrites Zaloha and CmZaloha whenever the percentage is non-zero.
    ''' </summary>
    Private _zalohaPercento As Decimal
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(ZalohaPercento), "Záloha v percentách")>
    Public Property ZalohaPercento As Decimal
        Get
            Return _zalohaPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZalohaPercento), _zalohaPercento, value)
        End Set
    End Property

    ''' <summary>
    ''' Advance amount. OnChanged mirrors a change to Saldo.Zaloha when a Saldo exists, and
    ''' SumarPreTlac prints it instead of the full total when it is positive.
    ''' </summary>
    Private _zaloha As Decimal
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(Zaloha), "Záloha")>
    Public Property Zaloha As Decimal
        Get
            Return _zaloha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Zaloha), _zaloha, value)
        End Set
    End Property

    Private _cmZaloha As Decimal
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CmZaloha), "Záloha v CM")>
    Public Property CmZaloha As Decimal
        Get
            Return _cmZaloha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CmZaloha), _cmZaloha, value)
        End Set
    End Property

    Private _cisloWebObchodu As String
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloWebObchodu), "Číslo webového obchodu")>
    <Size(50)>
    Public Property CisloWebObchodu As String
        Get
            Return _cisloWebObchodu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloWebObchodu), _cisloWebObchodu, value)
        End Set
    End Property

    ''' <summary>
    ''' The values of OBJ and PF as loaded from the database. They stay False for a document created
    ''' in this session, so a new document with OBJ True counts as changed.
    ''' </summary>
    Private _PFPred As Boolean
    Private _OBJPred As Boolean
    ''' <summary>
    ''' The snapshot is taken once per load. The ...Pred values let OnChanged restore the original
    ''' numbers when a flag or the type is switched back, and they let the stock and flag routines
    ''' see what changed since loading.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        _OBJPred = OBJ
        _PFPred = PF
        _CisloPfPred = CisloPF
        _CisloOBJPred = CisloOBJ
    End Sub

    ''' <summary>
    ''' Stock reservations are updated on a first pass, or on any pass while OpravaObj stays True.
    ''' The Vybavena code is recomputed every time.
    ''' </summary>
    Protected Overrides Sub AktualizujDoklad()
        MyBase.AktualizujDoklad()
        If PrvyPrechod Or OpravaObj Then AktualizaciaSkladu()
        AktualizaciaVybavenosti()
    End Sub

    ''' <summary>
    ''' JeFA answers with the PF flag alone.
    ''' </summary>
    Public Overrides Function JeFA() As Boolean
        Return PF
    End Function

    Private _protidokladOid As Guid
    <Indexed>
    Public Property ProtidokladOid() As Guid
        Get
            Return _protidokladOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(ProtidokladOid), _protidokladOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Derives the one-letter Vybavena code from the items. Each item is classed as full, partial,
    ''' over or pending by comparing ordered (Prijem + Vydaj) with delivered (Dodane +
    ''' DodaneKorekcia + DodanePocStav); the counts then pick the code, and later overrides can
    ''' replace it. The method also caps each counted item's Volne_mj.
    ''' </summary>
    Public Sub AktualizaciaVybavenosti()
        Dim justDodatPolozkyOBJ As List(Of tPolOPF)
        ' Documents whose type has TrvalaObjednavka skip the whole calculation. When Typ is
        ' Nothing the condition is not True, so the normal path runs.
        If Typ?.TrvalaObjednavka Then
            If prebiehaGenerovanieDL Then
                Vybavena = "V"
            End If
            Return
        End If

        '- aktualny kod
        Dim cVybaveneDodane As Integer = 0
        Dim cCiastocneVybaveneDodane As Integer = 0
        Dim cDodatReserveNiektPolozky As Integer = 0
        Dim cPrevybavena As Integer = 0

        ' With this setting, items whose stock card Typ is 30 and whose catalogue Cislo is "." are
        ' left out of the counts and out of the Volne_mj cap.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok = True Then
            justDodatPolozkyOBJ = (From pol In Polozky.Cast(Of Object) Where Not (CType(pol, tPolOPF)?.SkladKarta?.Typ = 30 AndAlso CType(pol, tPolOPF).Katalog?.Cislo = ".") Select CType(pol, tPolOPF)).ToList()
        Else
            justDodatPolozkyOBJ = (From pol In Polozky.Cast(Of Object) Select CType(pol, tPolOPF)).ToList()
        End If

        For Each lPol As tPolOPF In justDodatPolozkyOBJ
            lPol.ZaokruhliDodane()
            ' Rounding both sums to 8 places keeps decimal noise from splitting an item that is
            ' really full. RovnaSa can then allow a wider tolerance when configured.
            Dim Objednane = Math.Round(lPol.Prijem + lPol.Vydaj, 8)
            Dim Dodane = Math.Round(lPol.Dodane + lPol.DodaneKorekcia + lPol.DodanePocStav, 8)

            ' The order of tests matters: equality first, then partial, then over. Partial needs a
            ' real delivery (Dodane > 0), or, under a flag, an opening-state delivery that differs
            ' from the previous-years correction. So ordered 10 with only a correction of 3 and
            ' Dodane 0 is not partial and falls to the pending count.
            If RovnaSa(Objednane, Dodane) Then
                cVybaveneDodane += 1

            ElseIf Dodane < Objednane And (lPol.Dodane > 0 OrElse (lPol.DodanePocStav > 0 AndAlso lPol.DodanePocStav <> lPol.DodaneKorekciaPredosleRoky AndAlso AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik)) Then
                cCiastocneVybaveneDodane += 1

            ElseIf Dodane > Objednane And Dodane <> 0 Then
                cPrevybavena += 1

            ElseIf Dodane <= 0 Or Dodane < Objednane Then
                ' Also catches negative orders with nothing delivered. Ordered -5 with delivered 0
                ' lands here, because the over test demands a non-zero delivery.
                cDodatReserveNiektPolozky += 1
            End If

            ' Caps the free quantity by absolute value. Volne_mj 8 with PotrebneDodat_mj 5 becomes
            ' 5; with PotrebneDodat_mj -5 it becomes -5, taking that sign.
            If Math.Abs(lPol.Volne_mj) > Math.Abs(lPol.PotrebneDodat_mj) Then
                lPol.Volne_mj = lPol.PotrebneDodat_mj
            End If

        Next

        ' Counts to code: all items full gives "V". Full items plus over ones, with nothing
        ' partial or pending, give "+", and so does every item being over. No full and no partial
        ' item gives " ", which also covers an empty list and a mix of over and pending. Anything
        ' else gives "-"; for example, 2 full and 1 pending gives "-".
        If cVybaveneDodane > 0 And cCiastocneVybaveneDodane = 0 And cDodatReserveNiektPolozky = 0 And cPrevybavena = 0 Then
            Vybavena = "V"
        ElseIf cVybaveneDodane > 0 And cCiastocneVybaveneDodane = 0 And cDodatReserveNiektPolozky = 0 And cPrevybavena > 0 Then : Vybavena = "+"
        ElseIf cPrevybavena > 0 And cPrevybavena = justDodatPolozkyOBJ.Count Then : Vybavena = "+"
        ElseIf cVybaveneDodane = 0 And cCiastocneVybaveneDodane = 0 Then : Vybavena = " "
        Else : Vybavena = "-"
        End If

        ' At this point an invalid document is always "N", whatever its items say.
        If NeplatnyDoklad Then Vybavena = "N"

        ' Under a flag, with a type code containing "HOT" or "FA", the result is replaced again,
        ' even over "N". It becomes "V" when every item's OznacF member equals "F", which includes
        ' a document with no items; otherwise the code is cleared. A missing OznacF counts as not
        ' "F".
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex AndAlso (Typ.Kod.Contains("HOT") Or Typ.Kod.Contains("FA")) Then
            If Not (From polozka As tPolOPF In Polozky Where polozka.GetMemberValue("OznacF")?.ToString() <> "F").Any() Then
                Vybavena = "V"
            Else
                Vybavena = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' With ZaokruhlitPotrebneDodatNa01 the match tolerates a difference under 0.005: ordered 10
    ''' and delivered 9.996 count as equal, while 9.99 does not. Otherwise the values must match
    ''' exactly.
    ''' </summary>
    Private Function RovnaSa(ByVal objednane As Decimal, ByVal dodane As Decimal) As Boolean
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhlitPotrebneDodatNa01 Then
            Return Math.Abs(dodane - objednane) < 0.005
        Else
            Return dodane = objednane
        End If
    End Function

    ''' <summary>
    ''' Recount entry point for other code in the assembly; FunkciaPrepocet makes the OnSaved raised
    ''' by the commit skip its own recount and cloning. If the commit set BolaLockingException, the
    ''' flag is cleared and the whole recount and commit run again recursively. The result is OK in
    ''' every case.
    ''' </summary>
    Friend Function PrepocetVybavenosti() As eVysledokPrepoctu
        FunkciaPrepocet = True
        PrepocetVybavenostizFS()
        SetModified()
        Uow.CommitChanges()

        If BolaLockingException Then
            BolaLockingException = False
            PrepocetVybavenosti()
        End If

        Return eVysledokPrepoctu.OK
    End Function

    ''' <summary>
    ''' Every task gets the order number as text, for example CisloOBJ 42 gives "42". This happens
    ''' even when the document has no OBJ and the number is 0.
    ''' </summary>
    Public Overrides Sub UlohyPrepocet()
        MyBase.UlohyPrepocet()
        For Each lUloha As tUloha In Ulohy
            lUloha.CisloDokladu = CisloOBJ.ToString
        Next
    End Sub

    ''' <summary>
    ''' After the base recalculation, the expedition date is pushed to the items or cleared, as
    ''' DatumExpNaPolozky decides.
    ''' </summary>
    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        DatumExpNaPolozky()
    End Sub

    ''' <summary>
    ''' Only two movement types are mapped to a setting. For any other Tpoh the setting stays False,
    ''' so the header date is copied to every item.
    ''' </summary>
    Public Sub DatumExpNaPolozky()
        ' Under this flag, documents of type OD_PFV keep both the header date and the item dates
        ' as they are.
        If (oAplikaciaData.SpolocneAppData.Zalsania) AndAlso (Tpoh = eTpoh.OD_PFV) Then Return
        Dim nastavenieExpNaPolozke As Boolean
        If Tpoh = eTpoh.OD_PFV Then
            nastavenieExpNaPolozke = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD
        ElseIf Tpoh = eTpoh.OV_PFD Then
            nastavenieExpNaPolozke = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJV
        End If

        ' When expedition is kept per item, the header date is blanked to DateTime.MinValue so
        ' that only item dates count. Otherwise every item takes the header date, overwriting its
        ' own.
        If nastavenieExpNaPolozke Then
            DatumExpedicie = DateTime.MinValue
        Else
            For Each lPol As tPolOPF In Me.PolozkyBase
                lPol.DatumExpedicie = DatumExpedicie
            Next
        End If
    End Sub

#Region "Sklad"

    ''' <summary>
    ''' Reverses and reapplies stock card reservations for items whose values, or whose document
    ''' flags, changed since loading. It does the same for items of this document deleted in the
    ''' current unit of work.
    ''' </summary>
    Private Sub AktualizaciaSkladu()
        ' Under a flag, documents whose type code equals this exact value leave stock untouched.
        If AplikaciaDataEcoSun.SpolocneAppData.Quatavia Then If Typ.Kod.Equals("400-10-KCP") Then Return
        ' Cards from a previous save pair are dropped only on a first pass, so cards gathered in
        ' both passes are recalculated together.
        If PrvyPrechod = True Then
            KartyNaPrepocet.Clear()
        End If

        '- aktualizacia v cykle pre kazdu poloziku
        For Each itm As tPolOPF In Polozky
            ' Nothing needs redoing when neither OBJ nor PF changed since loading and the item
            ' reports no changes. A flip of OBJ or PF forces every item through.
            If OBJPred = OBJ And PFPred = PF And Not itm.MaZmeny Then Continue For
            AktualizaciaStavu(itm)
        Next

        ' Only a stored document can have deleted items pending. Each tPolOPF marked deleted in
        ' this unit of work whose DokladOPF is this document is processed, so its old reservation
        ' is taken back.
        If Not NovyZaznam Then
            '- zorad sklady pri odstraneni poloziek
            Dim vymazanePol As New List(Of tPolOPF)
            For Each objNaUlozenie As XPObjectObneDor In Uow.GetObjectsToSave
                If TypeOf objNaUlozenie Is tPolOPF Then
                    If Uow.IsObjectMarkedDeleted(objNaUlozenie) Then
                        If CType(objNaUlozenie, tPolOPF).DokladOPF Is Me Then
                            vymazanePol.Add(objNaUlozenie)
                        End If
                    End If
                End If
            Next
            For Each itm As tPolOPF In vymazanePol
                AktualizaciaStavu(itm)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reloads the old and the current stock card before counting and offers both for recalculation
    ''' through PridajDoKartyNaPrepocet. The movement type then picks the counting routine; any Tpoh
    ''' other than OD_PFV and OV_PFD changes no reservation.
    ''' </summary>
    Private Sub AktualizaciaStavu(ByVal Polozka As tPolOPF)
        ' The old card is involved only when the document had OBJ when loaded, and the current
        ' card only when it has OBJ now.
        If OBJPred = True Then
            If Polozka.SkladKartaPred IsNot Nothing Then
                Polozka.SkladKartaPred.ReloadZaznamPreAktualizaciuStavu()
                PridajDoKartyNaPrepocet(Polozka.SkladKartaPred)
            End If
        End If
        If OBJ = True Then
            If Polozka.SkladKarta IsNot Nothing Then
                Polozka.SkladKarta.ReloadZaznamPreAktualizaciuStavu()
                PridajDoKartyNaPrepocet(Polozka.SkladKarta)
            End If
        End If
        '- podla typu dokladu aktualizuj stav
        Select Case Tpoh
            Case eTpoh.OD_PFV
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex Then
                    NapocetPolozkyODPelmevex(Polozka)
                Else
                    NapocetPolozkyOD(Polozka)
                End If
            Case eTpoh.OV_PFD
                NapocetPolozkyOV(Polozka)
        End Select
    End Sub

    ''' <summary>
    ''' Queueing depends on the PoUlozeniObjPrepocitatKarty setting; without it, PrepocetRezervacii
    ''' has nothing to do.
    ''' </summary>
    Private Sub PridajDoKartyNaPrepocet(ByVal Karta As tKarta)
        If CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.PoUlozeniObjPrepocitatKarty Then
            If Not KartyNaPrepocet.ContainsKey(Karta.Oid) Then KartyNaPrepocet.Add(Karta.Oid, Karta)
        End If
    End Sub

    ''' <summary>
    ''' Outgoing case: the old reservation is subtracted and the new one added. The reserved
    ''' quantity is issued minus delivered minus correction minus opening-state delivery, in stock
    ''' units. For example, loaded values VydajPred_mj 10 and DodanePred_mj 4 subtract 6, and
    ''' current values Vydaj_mj 12 and Dodane_mj 4 add 8, a net +2. If(..., False) treats an unset
    ''' item override as False.
    ''' </summary>
    Public Sub NapocetPolozkyOD(ByVal Polozka As tPolOPF)
        If (OBJPred AndAlso Not TypPred.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovanePred, False)) Then
            ' When the item moved to another card, the old quantity comes off the old card;
            ' otherwise both steps hit the same card.
            If (Polozka.SkladKartaPred IsNot Nothing) AndAlso (Polozka.SkladKartaPred IsNot Polozka.SkladKarta) Then
                APS(Polozka.SkladKartaPred, Tpoh, ((Polozka.VydajPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.VolnePred_mj, eOperacia.Mínus)
            Else
                APS(Polozka.SkladKarta, Tpoh, ((Polozka.VydajPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.VolnePred_mj, eOperacia.Mínus)
            End If
        End If
        ' The add step is skipped for deleted items, for documents without OBJ, and when the type
        ' or the item opts out. A deleted item or a cleared OBJ therefore leaves only the
        ' subtraction.
        If (OBJ And Not Polozka.IsDeleted AndAlso Not Typ.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovane, False)) Then
            APS(Polozka.SkladKarta, Tpoh, ((Polozka.Vydaj_mj - Polozka.Dodane_mj) - Polozka.DodaneKorekcia_mj - Polozka.DodanePocStav_mj), Polozka.Volne_mj, eOperacia.Plus)
        End If
    End Sub

    ''' <summary>
    ''' Same as NapocetPolozkyOD, except that a movement type whose Kod is 425 neither subtracts nor
    ''' adds reservations. This is judged separately for the old type and for the current type.
    ''' </summary>
    Public Sub NapocetPolozkyODPelmevex(ByVal Polozka As tPolOPF)
        If (OBJPred AndAlso TypPred.TypPohybu.Kod <> 425 AndAlso Not TypPred.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovanePred, False)) Then
            If (Polozka.SkladKartaPred IsNot Nothing) AndAlso (Polozka.SkladKartaPred IsNot Polozka.SkladKarta) Then
                APS(Polozka.SkladKartaPred, Tpoh, ((Polozka.VydajPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.VolnePred_mj, eOperacia.Mínus)
            Else
                APS(Polozka.SkladKarta, Tpoh, ((Polozka.VydajPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.VolnePred_mj, eOperacia.Mínus)
            End If
        End If
        If (OBJ And Not Polozka.IsDeleted AndAlso Typ.TypPohybu.Kod <> 425 AndAlso Not Typ.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovane, False)) Then
            APS(Polozka.SkladKarta, Tpoh, ((Polozka.Vydaj_mj - Polozka.Dodane_mj) - Polozka.DodaneKorekcia_mj - Polozka.DodanePocStav_mj), Polozka.Volne_mj, eOperacia.Plus)
        End If
    End Sub

    ''' <summary>
    ''' Incoming counterpart of NapocetPolozkyOD: the quantity is based on Prijem instead of Vydaj,
    ''' with the same choice between the old and the current card.
    ''' </summary>
    Public Sub NapocetPolozkyOV(ByVal Polozka As tPolOPF)
        If (OBJPred AndAlso Not TypPred.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovanePred, False)) Then
            If (Polozka.SkladKartaPred IsNot Nothing) AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
                APS(Polozka.SkladKartaPred, Tpoh, ((Polozka.PrijemPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.Volne_mj, eOperacia.Mínus)
            Else
                APS(Polozka.SkladKarta, Tpoh, ((Polozka.PrijemPred_mj - Polozka.DodanePred_mj) - Polozka.DodaneKorekciaPred_mj - Polozka.DodanePocStav_mj), Polozka.Volne_mj, eOperacia.Mínus)
            End If
        End If
        If (OBJ And Not Polozka.IsDeleted AndAlso Not Typ.NerobitRezervaciuKontrahovane AndAlso Not If(Polozka.NerobitRezervaciuKontrahovane, False)) Then
            APS(Polozka.SkladKarta, Tpoh, ((Polozka.Prijem_mj - Polozka.Dodane_mj) - Polozka.DodaneKorekcia_mj - Polozka.DodanePocStav_mj), Polozka.Volne_mj, eOperacia.Plus)
        End If
    End Sub

    ''' <summary>
    ''' Null cards are ignored, so items without a stock card change no reservation; the card itself
    ''' applies the sign given by Operacia.
    ''' </summary>
    Private Sub APS(ByVal karta As tKarta, ByVal pTpoh As eTpoh, ByVal Pohyb As Decimal, ByVal Volne As Decimal, ByVal Operacia As eOperacia)
        If karta Is Nothing Then Return
        karta.AktualizujRezervKontrah(pTpoh, Pohyb, Volne, Operacia)
    End Sub

    ''' <summary>
    ''' Derives StavOBJ from item quantities. Any item with PotrebneDodat &gt; 0 gives
    ''' CakaSaNaTovar; otherwise tDokladODPFV gives Vybavena and other types give Prijata. If no
    ''' item has a non-zero Dodane, Vytvorena wins over both, which also covers a document without
    ''' items. For example, Dodane 2 of 5 on one item gives CakaSaNaTovar, while Dodane 0 everywhere
    ''' gives Vytvorena even with PotrebneDodat positive.
    ''' </summary>
    Friend Sub AktualizujStavObjPelmevex()
        '- nastav stav objednavky
        '- objednavka Prijata - ak je na polozkach co dodat (stav sa zobrazi do FORNOXu)
        '- objednavka Vybavena ak je vybavena
        Dim Dodatky As Boolean = False
        Dim NezacData As Boolean = True
        For Each Polozka As tPolOPF In Polozky
            If Polozka.PotrebneDodat > 0 Then Dodatky = True
            If Polozka.Dodane <> 0 Then NezacData = False
        Next

        If Dodatky = True Then
            StavOBJ = eStavObjednavky.CakaSaNaTovar
        Else
            If TypeOf Me Is tDokladODPFV Then
                StavOBJ = eStavObjednavky.Vybavena
            Else
                StavOBJ = eStavObjednavky.Prijata
            End If
        End If

        If NezacData = True Then
            StavOBJ = eStavObjednavky.Vytvorena
        End If
    End Sub

    ''' <summary>
    ''' After the state is set, it is copied to ZdrojDokladOpf and committed there with that
    ''' document's logic switched off. When no source copy is found, ZdrojDokladOpf returns this
    ''' document, so the copy and the commit hit this unit of work. commit = True then saves this
    ''' document too, again without application logic.
    ''' </summary>
    Public Sub zmenStavObjPelmevex(Optional ByVal commit As Boolean = False)
        AktualizujStavObjPelmevex()
        If ZdrojRok.IsNotEmpty AndAlso ZdrojDokladOpf IsNot Nothing Then
            ZdrojDokladOpf.StavOBJ = StavOBJ
            ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
            ZdrojDokladOpf.Uow.CommitChanges()
            ZdrojDokladOpf.AplikacnaLogikaVypnuta = False
        End If

        If commit Then
            AplikacnaLogikaVypnuta = True
            Uow.CommitChanges()
            AplikacnaLogikaVypnuta = False
        End If
    End Sub
#End Region

    Private _vS_OBJ As String
    <GroupField("Čísla")>
    <Size(50)>
    <Description("Číslo objednávky odberateľa")>
    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", NameOf(VS_OBJ), "VS OBJ")>
    Public Property VS_OBJ As String
        Get
            Return _vS_OBJ
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VS_OBJ), _vS_OBJ, value)
        End Set
    End Property

    Private _Zaz_hov As String
    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", NameOf(Zaz_hov), "Zaz_hov")>
    <GroupField("Systémové polia")>
    <Nekopirovat>
    <Size(8)>
    Public Property Zaz_hov As String
        Get
            Return _Zaz_hov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaz_hov), _Zaz_hov, value)
        End Set
    End Property

    ''' <summary>
    ''' One-character code written by AktualizaciaVybavenosti: V, +, -, space or N, or cleared. It
    ''' is read through GetSetVybavena and JeVybavena.
    ''' </summary>
    Private _vybavena As String
    <Size(1)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(Vybavena), "Vybavená")>
    <Nekopirovat>
    Public Property Vybavena As String
        Get
            Return _vybavena
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Vybavena), _vybavena, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.AnoFiltrovat)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(GetSetVybavena), "Vybavená")>
    Public Property GetSetVybavena As eVybavena
        Get
            ' Looks the stored code up among the eVybavena descriptions; an unknown code returns
            ' Prazdne instead of failing.
            Dim v As [Enum] = EnumHelper.GetValueFromDescription(GetType(eVybavena), _vybavena)
            If v Is Nothing Then
                v = eVybavena.Prazdne
            End If
            Return CType(v, eVybavena)
        End Get
        Set(value As eVybavena)
            ' Writes through Vybavena, so change tracking and OnChanged run as they would for a
            ' direct edit.
            Dim v As String = EnumHelper.GetDescription(value)
            Vybavena = v
        End Set
    End Property

    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(JeVybavena), "Je vybavená")>
    Public ReadOnly Property JeVybavena As Boolean
        Get
            ' V, N and + count as done; partial, not started and the fallback do not.
            Dim vybavene() As eVybavena = {eVybavena.Vybavena, eVybavena.Neplatna, eVybavena.Prevybavena}
            Return vybavene.Contains(GetSetVybavena)
        End Get
    End Property

    ''' <summary>
    ''' Becomes DateTime.MinValue when expedition is kept per item (see DatumExpNaPolozky).
    ''' </summary>
    Private _DatumExpedicie As Date
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(DatumExpedicie), "Dátum expedicie")>
    Public Property DatumExpedicie As Date
        Get
            Return _DatumExpedicie
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumExpedicie), _DatumExpedicie, value)
        End Set
    End Property

    ''' <summary>
    ''' _CisloPfPred and _CisloOBJPred are filled only in OnLoaded. They are 0 for a document
    ''' created in this session, which OnChanged reads as no number to restore.
    ''' </summary>
    Private _CisloPfPred As Long

    Public ReadOnly Property PFPred As Boolean
        Get
            Return _PFPred
        End Get
    End Property

    Private _CisloOBJPred As Long

    Public ReadOnly Property OBJPred As Boolean
        Get
            Return _OBJPred
        End Get
    End Property

    ''' <summary>
    ''' Turning PF on or off renumbers through OnChanged. Off clears CisloPF and DatumDanPln; on
    ''' draws a new number unless PF returns to its loaded value.
    ''' </summary>
    Private _PF As Boolean
    <Indexed>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(PF), "PF")>
    <HromadnaZmenaPovolena(aKeyName:="Oid")>
    Public Property PF As Boolean
        Get
            Return _PF
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PF), _PF, value)
        End Set
    End Property

    ''' <summary>
    ''' Turning OBJ on or off renumbers CisloOBJ and sets or clears Vytvoril through OnChanged. A
    ''' change since loading also forces stock reservations to be redone for every item.
    ''' </summary>
    Private _OBJ As Boolean
    <Indexed>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(OBJ), "OBJ")>
    Public Property OBJ As Boolean
        Get
            Return _OBJ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OBJ), _OBJ, value)
        End Set
    End Property

    Public ReadOnly Property CisloPfPred As Long
        Get
            Return _CisloPfPred
        End Get
    End Property

    Public ReadOnly Property CisloOBJPred As Long
        Get
            Return _CisloOBJPred
        End Get
    End Property

    ''' <summary>
    ''' Assigned by SetCislo from the CiselnyRad2 series, keyed on DatumV; it is 0 while PF is off.
    ''' </summary>
    Private _cisloPF As Long
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloPF), "Číslo PF")>
    <Indexed>
    <FilterLookup>
    Public Property CisloPF As Long
        Get
            Return _cisloPF
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloPF), _cisloPF, value)
        End Set
    End Property

    ''' <summary>
    ''' Assigned from the CiselnyRad series, keyed on Datum; it is 0 while OBJ is off. It is also
    ''' the value OnDeleting matches against CisloPovodnejOBJ to find a cancelled document.
    ''' </summary>
    Private _cisloOBJ As Long
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloOBJ), "Číslo OBJ")>
    <Indexed>
    <FilterLookup>
    Public Property CisloOBJ As Long
        Get
            Return _cisloOBJ
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloOBJ), _cisloOBJ, value)
        End Set
    End Property

    Private _DatumUhrady As Date
    <DevExpress.Xpo.DisplayName("DátumÚhrady")>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(DatumUhrady), "Dátum úhrady")>
    <Nekopirovat>
    Public Property DatumUhrady As Date
        Get
            Return _DatumUhrady
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumUhrady), _DatumUhrady, value)
        End Set
    End Property

    Private _kS As String
    <Size(40)>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(KS), "KS")>
    Public Property KS() As String
        Get
            Return _kS
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KS), _kS, value)
        End Set
    End Property

    Private _cisloKV As String
    <Size(40)>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(CisloKV), "Číslo KV")>
    Public Property CisloKV() As String
        Get
            Return _cisloKV
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloKV), _cisloKV, value)
        End Set
    End Property

    ''' <summary>
    ''' The year of the document this one was cloned from. When it is set, OnSaved calls
    ''' AktualizujZdrojKlonu, and ZdrojDokladOpf loads that copy.
    ''' </summary>
    Private _zdrojRok As String
    <Size(20)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(ZdrojRok), "Zdrojový rok")>
    <NeklonovatRocna>
    <Nekopirovat>
    Public Property ZdrojRok As String
        Get
            Return _zdrojRok
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ZdrojRok), _zdrojRok, value)
        End Set
    End Property

    ''' <summary>
    ''' Set on the source after a successful clone under a flag, and cleared again by
    ''' AktualizujZdrojKlonu when the clone is deleted. While True, locked periods are ignored and
    ''' DokladOpfNasledujuciRok can load the next-year copy.
    ''' </summary>
    Private _preneseny As Boolean
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(Preneseny), "Prenesený")>
    <NeklonovatRocna>
    <Nekopirovat>
    Public Property Preneseny As Boolean
        Get
            Return _preneseny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Preneseny), _preneseny, value)
        End Set
    End Property

    Private _UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
    ''' <summary>
    ''' One collection instance is reused: each read empties it and refills it from Uhrady, so a
    ''' reference kept from an earlier read shows the newest contents.
    ''' </summary>
    Public Overrides ReadOnly Property UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
        Get
            If _UhradyPFaPreTlac Is Nothing Then
                _UhradyPFaPreTlac = New XPCollectionSun(Of tSaldoPol)(Uow, False)
            Else
                _UhradyPFaPreTlac.RemoveAll()
            End If

            For Each lPr As tSaldoPol In Uhrady
                _UhradyPFaPreTlac.Add(lPr)
            Next

            Return _UhradyPFaPreTlac
        End Get
    End Property

    Private _cisloCP As String
    Public Property CisloCP As String
        Get
            Return _cisloCP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloCP), _cisloCP, value)
        End Set
    End Property

    Private _parcelID As String
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(ParcelID), "ParcelID")>
    <Size(100)>
    Public Property ParcelID As String
        Get
            Return _parcelID
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ParcelID), _parcelID, value)
        End Set
    End Property

    ''' <summary>
    ''' Business reactions to edits. With AplikacnaLogikaVypnuta only the base handler runs; on the
    ''' normal path each branch ends with EndEdit, and the base handler runs last.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If AplikacnaLogikaVypnuta Then MyBase.OnChanged(propertyName, oldValue, newValue) : Return
        If propertyName = "Typ" Then
            If newValue IsNot Nothing Then
                ' Changing Typ keeps the loaded CisloPF only if the new type uses the same
                ' CiselnyRad2 object as the loaded type and a number existed. Otherwise SetCislo
                ' draws a new number, which happens only while PF is on. The same rule applies to
                ' CisloOBJ with CiselnyRad.
                If CType(newValue, tDokladTyp).CiselnyRad2 Is TypPred?.CiselnyRad2 And CisloPfPred <> 0 Then
                    CisloPF = CisloPfPred
                Else
                    SetCislo(CType(newValue, tDokladTyp), eFaSkl.FA)
                End If

                If CType(newValue, tDokladTyp).CiselnyRad Is TypPred?.CiselnyRad And CisloOBJPred <> 0 Then
                    CisloOBJ = CisloOBJPred
                Else
                    SetCislo(CType(newValue, tDokladTyp), eFaSkl.SKL)
                End If

                VypisInfoZmenaTypu?.Invoke(False)
                EndEdit()
            End If
        End If

        If propertyName = "OBJ" Then
            ' Switching OBJ back to its loaded value restores the loaded number, and switching it
            ' on fresh draws the next number from the CiselnyRad series. Switching it off leaves
            ' 0, unless OBJ was already off when loaded; in that case the loaded number is
            ' restored.
            If OBJ = False Then CisloOBJ = 0
            If OBJ = OBJPred Then
                CisloOBJ = CisloOBJPred
            Else
                If OBJ = False Then CisloOBJ = 0 Else CisloOBJ = NajdiMaxCisloDokladu("CisloOBJ", "Datum", eAkyCiselnyRad.CiselnyRad)
            End If

            ' Vytvoril follows OBJ: it is the current user when OBJ is switched on and Nothing
            ' when it is switched off.
            If OBJ = True Then
                Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
            Else : Vytvoril = Nothing
            End If
            EndEdit()
        End If

        If propertyName = "PF" Then
            ' Off clears the number and DatumDanPln; on fills DatumDanPln from Datum only when it
            ' was empty. The number then follows the same restore-or-draw rule as OBJ, using
            ' DatumV and CiselnyRad2.
            If PF = False Then
                CisloPF = 0
                DatumDanPln = DateTime.MinValue
            Else
                If DatumDanPln = DateTime.MinValue Then
                    DatumDanPln = Datum
                End If
            End If

            If PF = PFPred Then
                CisloPF = CisloPfPred
            Else
                If PF = True Then CisloPF = NajdiMaxCisloDokladu("CisloPF", "DatumV", eAkyCiselnyRad.CiselnyRad2)
            End If

            If PF = True Then
                VytvorilFA = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
            Else : VytvorilFA = Nothing
            End If
            EndEdit()
        End If

        ' Date edits renumber only unsaved documents, so a stored number never shifts when its
        ' date changes.
        If propertyName = "Datum" Then
            If NovyZaznam Then
                SetCislo(Typ, eFaSkl.SKL)
                EndEdit()
            End If
        End If

        If propertyName = "DatumV" Then
            If NovyZaznam Then
                SetCislo(Typ, eFaSkl.FA)
                EndEdit()
            End If
        End If

        ' Every edit of the percentage recomputes the advance from Celkom.
        If propertyName = "ZalohaPercento" Then
            If CType(newValue, Decimal) > 100 OrElse CType(newValue, Decimal) < 0 Then
                newValue = oldValue
            End If
            NapocitajZalohu()
            EndEdit()
        End If

        ' Keeps the advance on the linked Saldo equal to this one.
        If propertyName = "Zaloha" Then
            If Not Saldo Is Nothing Then Saldo.Zaloha = Zaloha
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' With a percentage set, Zaloha is Celkom / 100 × percentage, rounded to 2 places away from
    ''' zero; for example Celkom 1234.50 at 30 gives 370.35. CmZaloha is computed the same way from
    ''' CmCelkom. With percentage 0, a manually entered Zaloha above Celkom is cut down to Celkom
    ''' unless PovolitNaObjdVyssiuZalohu allows it.
    ''' </summary>
    Public Sub NapocitajZalohu()
        If ZalohaPercento <> 0 Then
            Zaloha = Math.Round((Celkom / 100) * ZalohaPercento, 2, MidpointRounding.AwayFromZero)
            CmZaloha = Math.Round((CmCelkom / 100) * ZalohaPercento, 2, MidpointRounding.AwayFromZero)
            'Zaloha prijatá v cudzej mene
        Else
            If Zaloha > Celkom AndAlso Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitNaObjdVyssiuZalohu Then Zaloha = Celkom
            'tu by mala prebehnut kontrola proti vetsej hodnote, zalohe prijatej ako je celkom.
        End If
    End Sub

    ''' <summary>
    ''' Deleting a cancelling document frees the document it cancelled, found as the same runtime
    ''' type with CisloOBJ equal to CisloPovodnejOBJ. Its CisloDobropisu goes back to 0, it becomes
    ''' valid again and its Vybavena is recomputed. Its application logic is switched off so that
    ''' its OnChanged does not react.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Dobropis AndAlso CisloPovodnejOBJ.IsNotEmpty Then
            Dim DokladOpf As tDokladOPF = Nothing
            DokladOpf = CType(Uow.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(CisloOBJ)} = ? ", CisloPovodnejOBJ)), tDokladOPF)
            If Not DokladOpf Is Nothing Then
                DokladOpf.AplikacnaLogikaVypnuta = True
                DokladOpf.CisloDobropisu = 0
                DokladOpf.NeplatnyDoklad = False
                DokladOpf.AktualizaciaVybavenosti()
            End If
        End If

        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' New records get both numbers (Dual) and their cancellation link before anything else.
    ''' OpravaObj is switched off for new documents and after an OBJ change, so AktualizujDoklad
    ''' then updates stock only on a first pass.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Return
        If NovyZaznam Then
            SetCislo(Typ, eFaSkl.Dual)
            NastavDobropis()
        End If
        If (NovyZaznam = True) Or (OBJPred <> OBJ) Then OpravaObj = False

        ' Flags are pushed to linked documents and imported corrections are written before the
        ' base save runs.
        UpravPriznakyNaFS()
        DodaneKorekcia()

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Items added by ImportujPolozkyAUrobKorekciuPovodnychPoloziek; each one remembers its source
    ''' item in ImportPolOPF.
    ''' </summary>
    Dim ListImportovanychPoloziek As New List(Of tPolOPF)
    ''' <summary>
    ''' On every save, each imported item's source gets its DodaneKorekcia set, not added, to the
    ''' quantity of the copy: Vydaj for outgoing documents, Prijem otherwise. For example, a copy
    ''' created with its source's PotrebneDodat of 6 sets that source's DodaneKorekcia to 6.
    ''' </summary>
    Private Sub DodaneKorekcia()
        If ListImportovanychPoloziek.Count > 0 Then
            For Each pol In ListImportovanychPoloziek
                If pol.DokladOPF.TpohVydaj Then
                    pol.ImportPolOPF.DodaneKorekcia = pol.Vydaj
                    pol.ImportPolOPF.DodaneKorekcia_mj = pol.Vydaj_mj
                Else
                    pol.ImportPolOPF.DodaneKorekcia = pol.Prijem
                    pol.ImportPolOPF.DodaneKorekcia_mj = pol.Prijem_mj
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs only for stored documents whose OBJ or PF differs from the loaded value. Each linked
    ''' document gets the new flag, with its own application logic switched off.
    ''' </summary>
    Private Sub UpravPriznakyNaFS()
        If Not NovyZaznam AndAlso OBJ <> OBJPred Then
            For Each DokOpf2Fs As tDokladOPF2FS In DokladyFS
                If DokOpf2Fs.DokladFS IsNot Nothing Then
                    DokOpf2Fs.DokladFS.AplikacnaLogikaVypnuta = True
                    DokOpf2Fs.DokladFS.PriznakOBJ = OBJ
                End If
            Next
        End If

        If Not NovyZaznam AndAlso PF <> PFPred Then
            For Each DokOpf2Fs As tDokladOPF2FS In DokladyFS
                If DokOpf2Fs.DokladFS IsNot Nothing Then
                    DokOpf2Fs.DokladFS.AplikacnaLogikaVypnuta = True
                    DokOpf2Fs.DokladFS.PriznakPF = PF
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Nothing runs when application logic is off or FunkciaPrepocet is set. On a first pass,
    ''' delivered quantities are recounted, the optional correction question runs and Vybavena is
    ''' derived; then PrvyPrechod is cleared and the unit of work is committed again. The nested
    ''' OnSaved sees PrvyPrechod False and only resets it to True. Card reservations are
    ''' recalculated after that commit, and the cloning steps run in both the nested and the outer
    ''' call.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Exit Sub
        If FunkciaPrepocet Then Exit Sub

        If PrvyPrechod Then
            PrepocetVybavenostizFS()
            VybavOBRAREL()
            AktualizaciaVybavenosti()
            SetModified()
            PrvyPrechod = False
            Uow.CommitChanges()
            PrepocetRezervacii()
        Else
            PrvyPrechod = True
        End If
        ' KlonujDoRoku raises NeklonujDoDalsiehoRoku while it runs, so commits made during cloning
        ' do not start another clone of this document.
        If Not NeklonujDoDalsiehoRoku Then
            KlonujDoRoku(True, "")
        End If
        ' A document that itself came from another year updates its source afterwards.
        If Not String.IsNullOrEmpty(ZdrojRok) Then
            AktualizujZdrojKlonu()
        End If
        KlonujDoVsetkychRokov()
    End Sub

    ''' <summary>
    ''' Asks the user during the save. On confirmation every item's correction grows by the
    ''' undelivered rest. Example: ordered 10 and delivered 7 add 3. The question is asked only
    ''' when the document has linked invoices or delivery notes.
    ''' </summary>
    ''' <summary>
    ''' Written from the callers (PrepocetVybavenosti, OnSaved): the delivered quantities of each order line are summed
    ''' again from the document lines made from it (tPolFS.PolozkaOPF holds the order line's Oid), pending ones of this
    ''' unit of work included. Corrections and deliveries from the opening state are kept as they are.
    ''' </summary>
    Private Sub PrepocetVybavenostizFS()
        ' For example, two linked document lines with Vydaj 3 and 4 give Dodane 7. An order line
        ' with no linked lines gets 0, so a delivery whose link was removed stops counting.
        For Each pol As tPolOPF In Polozky
            Dim polOid As Guid = pol.Oid
            Dim dodania As List(Of tPolFS) = New XPQuery(Of tPolFS)(Uow, True).Where(Function(p) p.PolozkaOPF = polOid).ToList()
            pol.Dodane = dodania.Sum(Function(p) p.Prijem + p.Vydaj)
            pol.Dodane_mj = dodania.Sum(Function(p) p.Prijem_mj + p.Vydaj_mj)
        Next
    End Sub

    ''' <summary>
    ''' Offered only when the matching setting is on, the document type matches and at least one
    ''' linked document exists, and then only if Info.Yn returns True. The rest is added to
    ''' DodaneKorekcia, so an over-delivered item (Objednane 5, DodaneCelkom 6) has its correction
    ''' lowered by 1.
    ''' </summary>
    Private Sub VybavOBRAREL()
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OtazkaObjdVybavitKorekciou AndAlso TypeOf Me Is tDokladODPFV AndAlso DokladyFS.Count > 0 Then
            If Info.Yn("Všetky položky objednávky došlej vybaviť korekciou?") Then
                If TypeOf Me Is tDokladODPFV AndAlso DokladyFS.Count > 0 Then
                    For Each pol As tPolOPF In Polozky
                        CType(pol, tPolOPF).DodaneKorekcia += (pol.Objednane - pol.DodaneCelkom)
                    Next
                End If
            End If
        End If

        ' Same rule for tDokladOVPFD, governed by its own setting.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OtazkaObjvVybavitKorekciou AndAlso TypeOf Me Is tDokladOVPFD AndAlso DokladyFS.Count > 0 Then
            If Info.Yn("Všetky položky objednávky vystavenej vybaviť korekciou?") Then
                If TypeOf Me Is tDokladOVPFD AndAlso DokladyFS.Count > 0 Then
                    For Each pol As tPolOPF In Polozky
                        CType(pol, tPolOPF).DodaneKorekcia += (pol.Objednane - pol.DodaneCelkom)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs PrepocetJednejStavyObj once for each queued card. The dictionary is not emptied here;
    ''' AktualizaciaSkladu clears it on the next first pass.
    ''' </summary>
    Private Sub PrepocetRezervacii()
        For Each itm As KeyValuePair(Of Guid, tKarta) In KartyNaPrepocet
            itm.Value.PrepocetJednejStavyObj()
        Next
    End Sub

    ''' <summary>
    ''' Oid, as text, of the document being cancelled. It is set by SetOidDobropisovanehoDokl and
    ''' consumed by NastavDobropis on the first save of the new document.
    ''' </summary>
    Dim _PomOidDobroDokl As String
    ''' <summary>
    ''' Links a new cancelling document to the one it cancels. The target, found by Oid, gets this
    ''' document's CisloOBJ as CisloDobropisu, becomes invalid and is recomputed, giving "N" unless
    ''' the later override in AktualizaciaVybavenosti applies. The stored text must parse as a Guid,
    ''' and the pending Oid is cleared only when the target was found.
    ''' </summary>
    Private Sub NastavDobropis()
        If Not String.IsNullOrEmpty(_PomOidDobroDokl) Then
            Dim DokladOpf As tDokladOPF = Nothing
            DokladOpf = CType(Uow.FindObject(Me.GetType(), CriteriaOperator.Parse($"Oid = ? ", Guid.Parse(_PomOidDobroDokl))), tDokladOPF)
            If Not DokladOpf Is Nothing Then
                DokladOpf.AplikacnaLogikaVypnuta = True
                DokladOpf.CisloDobropisu = CisloOBJ
                DokladOpf.NeplatnyDoklad = True
                DokladOpf.AktualizaciaVybavenosti()

                ' Under a flag, the cancelled document's source-year copy is set to Storno and
                ' cloned again without going through OnSaving, and this document becomes Storno
                ' too. When there is no source-year copy, ZdrojDokladOpf is the cancelled document
                ' itself.
                If Uow.AplikaciaDataEcoSun.SpolocneAppData.Kaktus Then
                    If Not DokladOpf?.ZdrojDokladOpf Is Nothing Then
                        DokladOpf.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
                        DokladOpf.ZdrojDokladOpf.StavOBJ = eStavObjednavky.Storno
                        DokladOpf.ZdrojDokladOpf.KlonujDoRoku(False, ZdrojRok)
                    End If

                    Me.StavOBJ = eStavObjednavky.Storno
                End If

                _PomOidDobroDokl = Nothing
            End If
        End If

        ' Any document that names an original OBJ is itself marked invalid, whether or not the
        ' target was found.
        If Not CisloPovodnejOBJ.IsEmpty Then
            Me.NeplatnyDoklad = True
        End If
    End Sub

    ''' <summary>
    ''' eFaSkl chooses which number to draw: FA draws CisloPF, SKL draws CisloOBJ and Dual draws
    ''' both. Each is drawn only while its flag (PF or OBJ) is on, and CisloPF also not while
    ''' NenastavujAutomatickeCisloPF is set.
    ''' </summary>
    Public Sub SetCislo(ByVal lTyp As tDokladTyp, ByVal FADL As eFaSkl)

        If PF And (FADL = eFaSkl.FA Or FADL = eFaSkl.Dual) AndAlso Not NenastavujAutomatickeCisloPF Then CisloPF = NajdiMaxCisloDokladu("CisloPF", "DatumV", eAkyCiselnyRad.CiselnyRad2)
        If OBJ And (FADL = eFaSkl.SKL Or FADL = eFaSkl.Dual) Then CisloOBJ = NajdiMaxCisloDokladu("CisloOBJ", "Datum", eAkyCiselnyRad.CiselnyRad)
    End Sub

#Region "KOLEKCIE"

#Region "Poloziek"
    ''' <summary>
    ''' Items are aggregated, so deleting the document deletes them; PolozkyBase hands this
    ''' collection to the base class.
    ''' </summary>
    <Association("polOPF-dokladOPF", GetType(tPolOPF)), Aggregated>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Polozky)), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "DphPolozky"
    <Association("DokladOPF-DphPolozka", GetType(tDphNedanova)), Aggregated>
    <Nekopirovat>
    Public Overridable ReadOnly Property DphPolozky As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(DphPolozky)), XPCollectionSun)
        End Get
    End Property
#End Region

#Region "Prepojenia s FA/DL"

    ''' <summary>
    ''' True when at least one link record exists in DokladyFS.
    ''' </summary>
    <PersistentAlias("DokladyFS.Count>0")>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(MaVazbuNaFS), "Väzba na skl.doklad/FA")>
    Public ReadOnly Property MaVazbuNaFS As Boolean
        Get
            Return Convert.ToBoolean(EvaluateAlias(NameOf(MaVazbuNaFS)))
        End Get
    End Property

    <Association("OPF-OPF2FS", GetType(tDokladOPF2FS)), Aggregated>
    <NeklonovatRocna>
    <Nekopirovat>
    Public ReadOnly Property DokladyFS As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(DokladyFS)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The item with the lowest iPoradieRiadku is returned; a document without items returns
    ''' Nothing.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(PrvaPolozka), "Prvá položka")>
    Public ReadOnly Property PrvaPolozka As tPolOPF
        Get
            If Polozky.Count > 0 Then
                Return CType(Polozky.Cast(Of tPolOPF)().OrderBy(Function(p) p.iPoradieRiadku).FirstOrDefault(), tPolOPF)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Year used by DokladyFSN; when empty, this document's own unit of work is used.
    ''' </summary>
    <NonPersistent>
    Public Property DokladyFSRok() As String

    ''' <summary>
    ''' With a year set, a separate unit of work is opened for that year: by name when the year is
    ''' known in HlavneRoky and is not calendar, otherwise by CInt of the text, which throws for a
    ''' non-numeric name. Each read builds a new server collection of link records whose Objednavka
    ''' is this document.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladOPF2FS))>
    Public ReadOnly Property DokladyFSN As XPServerCollectionSourceSun
        Get
            Dim lUow As UnitOfWorkEcoSun = Me.Uow
            If Not DokladyFSRok.IsEmpty Then
                Dim mg As AppRok = Nothing
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(DokladyFSRok, mg) AndAlso Not mg.JeKalendarny Then
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, DokladyFSRok, eAplikaciaTyp.Fakturacia, "1")
                Else
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(DokladyFSRok), eAplikaciaTyp.Fakturacia, "1")
                End If
            End If

            Dim coll As New XPServerCollectionSourceSun(lUow, GetType(tDokladOPF2FS), CriteriaOperator.Parse("Objednavka.Oid = ?", Oid), False)
            Return coll
        End Get
    End Property

    <NonPersistent>
    Public Property DokladyVeRok() As String

    ''' <summary>
    ''' Same year handling as DokladyFSN; lists tDokladVE documents whose Objednavky holds a link
    ''' pointing to this document.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladOPF2FS))>
    Public ReadOnly Property DokladyVE As XPServerCollectionSourceSun
        Get
            Dim lUow As UnitOfWorkEcoSun = Me.Uow
            If Not DokladyVeRok.IsEmpty Then
                Dim mg As AppRok = Nothing
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(DokladyVeRok, mg) AndAlso Not mg.JeKalendarny Then
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, DokladyVeRok, eAplikaciaTyp.Fakturacia, "1")
                Else
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(DokladyVeRok), eAplikaciaTyp.Fakturacia, "1")
                End If
            End If

            Dim coll As New XPServerCollectionSourceSun(lUow, GetType(tDokladVE), CriteriaOperator.Parse("[Objednavky][Objednavka.Oid = ?]", Oid), False)
            Return coll
        End Get
    End Property

    <NonPersistent>
    Public Property DokladyViRok() As String

    ''' <summary>
    ''' Same as DokladyVE but for tDokladVI documents, using DokladyViRok.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladOPF2FS))>
    Public ReadOnly Property DokladyVI As XPServerCollectionSourceSun
        Get
            Dim lUow As UnitOfWorkEcoSun = Me.Uow
            If Not DokladyViRok.IsEmpty Then
                Dim mg As AppRok = Nothing
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(DokladyViRok, mg) AndAlso Not mg.JeKalendarny Then
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, DokladyViRok, eAplikaciaTyp.Fakturacia, "1")
                Else
                    lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(DokladyViRok), eAplikaciaTyp.Fakturacia, "1")
                End If
            End If

            Dim coll As New XPServerCollectionSourceSun(lUow, GetType(tDokladVI), CriteriaOperator.Parse("[Objednavky][Objednavka.Oid = ?]", Oid), False)
            Return coll
        End Get
    End Property

#End Region

    ''' <summary>
    ''' True when any attachment exists, including signed ones, which Kopia removes from copies.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(Priloha), "Príloha")>
    Public ReadOnly Property Priloha As Boolean
        Get
            Return Convert.ToBoolean(EvaluateAlias(NameOf(Priloha)))
        End Get
    End Property

    <Association("DokladOPF-Prilohy", GetType(tPrilohaRocna)), Aggregated>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Prilohy)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing before an Oid is assigned. Otherwise every call builds a new collection of
    ''' event records with this DokladOid, read without security filtering.
    ''' </summary>
    Public ReadOnly Property UdalostiDokladu As XPCollectionSun(Of tUdalostZaznam)
        Get
            If Oid = Guid.Empty Then Return Nothing
            Dim coll As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
            coll.NoSecurity = True
            Return coll
        End Get
    End Property

#End Region

    Private _vybavenostVyroby As String
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(VybavenostVyroby), "Vybavenosť výrobou")>
    Public Property VybavenostVyroby As String
        Get
            Return _vybavenostVyroby
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VybavenostVyroby), _vybavenostVyroby, value)
        End Set
    End Property

    ''' <summary>
    ''' Each of the four event flags checks for a tUdalostZaznam carrying this document's Oid; they
    ''' differ only in the Udalost value (1 or 2) and in the pair of Typ values.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1  and (Typ=107 or Typ=105)].Count()>0,True,False)")>
    Public ReadOnly Property MailOBJ As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(MailOBJ)), Boolean)
        End Get
    End Property

    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2  and (Typ=107 or Typ=105)].Count()>0,True,False)")>
    Public ReadOnly Property TlacOBJ As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacOBJ)), Boolean)
        End Get
    End Property

    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2  and (Typ=104 or Typ=106)].Count()>0,True,False)")>
    Public ReadOnly Property TlacPF As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacPF)), Boolean)
        End Get
    End Property

    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1  and (Typ=104 or Typ=106)].Count()>0,True,False)")>
    Public ReadOnly Property MailPF As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(MailPF)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' The base class reaches this document's items and VAT lines through these overrides, without
    ''' knowing the association names.
    ''' </summary>
    Public Overrides ReadOnly Property PolozkyObjectType As Type
        Get
            Return GetType(tPolOPF)
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyBase As XPCollectionSun
        Get
            Return Polozky
        End Get
    End Property

    Public Overrides ReadOnly Property DphPolozkyBase As XPCollectionSun
        Get
            Return DphPolozky
        End Get
    End Property

    Private _datumSplatnosti As Date
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", NameOf(DatumSplatnosti), "Dátum splatnosti")>
    Public Property DatumSplatnosti As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumSplatnosti), _datumSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Reused collection that each read of SumarPreTlac empties and refills with one summary row.
    ''' </summary>
    Private _SumarPreTlac As XPCollectionSun(Of tSumarPreTlac)
    ''' <summary>
    ''' Objekt obsahuje hlavičkové údaje o summáre na doklade. Určené pre tlač FORMS hlavičkové položky atd..
    ''' </summary>
    <VisibleForReport()>
    Public Overrides ReadOnly Property SumarPreTlac() As XPCollectionSun(Of tSumarPreTlac)
        Get
            ' Builds the single summary row for printing. The totals may leave out packaging
            ' lines, so the printed total can be lower than Celkom.
            Dim sumar As tSumarPreTlac
            Dim appData As AplikaciaDataEcoSun = CType(Uow.AplikaciaData, AplikaciaDataEcoSun)
            Dim Vlastna As tOrganizacia = appData.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)

            Dim obalyZaklad As Decimal = 0
            Dim obalyCelkom As Decimal = 0
            Dim obalyCmzaklad As Decimal = 0
            Dim obalyCmcelkom As Decimal = 0

            ' For tDokladODPFV, packaging always stays in the totals. Other documents follow
            ' TlacitObaly from the print settings, and without those settings they keep packaging
            ' in as well.
            Dim DoKombinovaneho As Boolean = True

            If appData.Nastavenia IsNot Nothing AndAlso appData.Nastavenia.NastFenrevelTlacParam IsNot Nothing Then
                If TypeOf (Me) Is tDokladODPFV Then

                Else
                    DoKombinovaneho = appData.Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOV.TlacitObaly
                End If
            End If

            If DoKombinovaneho Then
                ' Combined printing clears any filter on Polozky and leaves the packaging sums at
                ' 0.
                Polozky.Filter() = Nothing
            Else
                ' Separate printing sums the base, the total and both currency values of items
                ' whose catalogue Charakter is Obal, through Session.Evaluate.
                obalyZaklad = CType(Session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse($"Sum({NameOf(tPolOPF.SpoluBezDPH)})"), CriteriaOperator.Parse($"{NameOf(tPolOPF.Katalog)}.{NameOf(tKatalog.Charakter)}=? And {NameOf(tPolOPF.DokladOPF)}=?", eCharakterKarty.Obal, Oid)), Decimal)
                obalyCelkom = CType(Session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse($"Sum({NameOf(tPolOPF.SpoluDPH)})"), CriteriaOperator.Parse($"{NameOf(tPolOPF.Katalog)}.{NameOf(tKatalog.Charakter)}=? And {NameOf(tPolOPF.DokladOPF)}=?", eCharakterKarty.Obal, Oid)), Decimal)

                obalyCmzaklad = CType(Session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse($"Sum({NameOf(tPolOPF.CmSpoluBezDPH)})"), CriteriaOperator.Parse($"{NameOf(tPolOPF.Katalog)}.{NameOf(tKatalog.Charakter)}=? And {NameOf(tPolOPF.DokladOPF)}=?", eCharakterKarty.Obal, Oid)), Decimal)
                obalyCmcelkom = CType(Session.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse($"Sum({NameOf(tPolOPF.CmSpoluDPH)})"), CriteriaOperator.Parse($"{NameOf(tPolOPF.Katalog)}.{NameOf(tKatalog.Charakter)}=? And {NameOf(tPolOPF.DokladOPF)}=?", eCharakterKarty.Obal, Oid)), Decimal)
            End If

            If _SumarPreTlac Is Nothing Then
                _SumarPreTlac = New XPCollectionSun(Of tSumarPreTlac)(Uow, False)
            Else
                _SumarPreTlac.RemoveAll()
            End If

            sumar = New tSumarPreTlac(Uow)
            With sumar
                .PocetUhradPFa = 0
                .PocetUhradPDFa = 0

                .ObalyZaklad = obalyZaklad
                .ObalyCelkom = obalyCelkom

                ' Bottom-up VAT prints the base without VAT; otherwise the total with VAT is
                ' printed. For example, Celkom 120 with packaging 12 prints 108. The amount due is
                ' always the VAT-inclusive total minus packaging.
                If DphVypocet = eDphVypocet.Zdola Then
                    .Celkom = Me.Zaklad - obalyZaklad
                    .CelkomText = "Celkom bez DPH"
                Else
                    .Celkom = Me.Celkom - obalyCelkom
                    .CelkomText = "Celkom s DPH"
                End If

                .CelkomKUhrade = Me.Celkom - obalyCelkom
                .CmCelkomKUhrade = CmCelkom - obalyCmcelkom
                .CelkomKUhradeText = "Celkom k úhrade"

                ' A positive advance replaces the amount due, and its percentage is printed only
                ' when it is non-zero.
                If TypeOf Me Is tDokladODPFV Then
                    If CType(Me, tDokladODPFV).Zaloha > 0 Then
                        .CelkomKUhrade = CType(Me, tDokladODPFV).Zaloha
                        .CmCelkomKUhrade = CType(Me, tDokladODPFV).CmZaloha
                        .CelkomKUhradeText = "Záloha k úhrade"

                        If CType(Me, tDokladODPFV).ZalohaPercento <> 0 Then
                            .ZalohaPercento = CType(Me, tDokladODPFV).ZalohaPercento
                            .ZalohaPercentoSlovom = ObneDor.Fw.Base.Retazce.DecimalSlovom(CType(Me, tDokladODPFV).ZalohaPercento)
                            .ZalohaPercentoText = "Záloha v percentách"
                        End If
                    End If
                End If

                ' The currency code here is always the home currency's, even for a document in
                ' another Mena.
                .KodMeny = appData.Nastavenia.Global.DomacaMena.KodMeny
                .CelkomSlovom = ObneDor.Fw.Base.Retazce.DecimalSlovom(.Celkom)
                .CelkomKUhradeSlovom = ObneDor.Fw.Base.Retazce.DecimalSlovom(.CelkomKUhrade)

                Dim Vystavil As tUzivatel
                ' The issuer is the current user or the document's Vytvoril, as the setting
                ' decides. The surname is preferred, then the login name, and a single space is
                ' printed when nobody is known.
                If appData.Nastavenia.GlobalOasis.VystavilAktualnyUzivatel Then
                    Vystavil = appData.AktualnyUzivatelFromUnit(Uow)
                Else
                    Vystavil = Me.Vytvoril
                End If

                If Vystavil Is Nothing Then
                    .Vystavil = " "
                End If
                If Vystavil IsNot Nothing Then
                    If Vystavil.Priezvisko.IsEmpty Then
                        .Vystavil = Vystavil.LoginMeno
                    Else
                        .Vystavil = Vystavil.Priezvisko
                    End If
                    .VystavilMail = Vystavil.Mail
                    .VystavilTelefon = Vystavil.Telefon
                End If

                ' VytvorilFA fills VystavilFA. Its mail and phone replace the issuer's only when
                ' IdTlace is 161, 164, 166, 167 or 168.
                If VytvorilFA IsNot Nothing Then
                    If VytvorilFA.Priezvisko.IsEmpty Then
                        .VystavilFA = VytvorilFA.LoginMeno
                    Else
                        .VystavilFA = VytvorilFA.Priezvisko
                    End If
                    If Not (Me.IdTlace <> 161 AndAlso Me.IdTlace <> 164 AndAlso Me.IdTlace <> 168 AndAlso Me.IdTlace <> 166) OrElse Me.IdTlace = 167 Then
                        .VystavilMail = VytvorilFA.Mail
                        .VystavilTelefon = VytvorilFA.Telefon
                    End If
                End If

                ' Own contacts start from the own organisation. For tDokladOVPFD with a
                ' VlastnaAdresa they come from that address and its Prevadzka; otherwise they come
                ' from HS?.Prevadzka when it has a FakturacnaAdresa. Non-empty contacts of the
                ' premises override the organisation's.
                .VlastnyTelefon = Vlastna.Telefon?.Cislo
                .VlastnyMail = Vlastna.Mail?.Cislo

                If TypeOf Me Is tDokladOVPFD AndAlso VlastnaAdresa IsNot Nothing Then
                    .VlastnaPrevadzkaAdresa = VlastnaAdresa.CelaAdresabezStatu
                    If VlastnaAdresa.Prevadzka IsNot Nothing Then
                        .VlastnaPrevadzkaNazov = VlastnaAdresa.Prevadzka.Nazov
                        If VlastnaAdresa.Prevadzka.Telefon?.Cislo.IsEmpty = False Then .VlastnyTelefon = VlastnaAdresa.Prevadzka.Telefon.Cislo
                        If VlastnaAdresa.Prevadzka.Mail?.Cislo.IsEmpty = False Then .VlastnyMail = VlastnaAdresa.Prevadzka.Mail.Cislo
                    End If
                Else
                    If HS?.Prevadzka?.FakturacnaAdresa IsNot Nothing Then
                        .VlastnaPrevadzkaNazov = HS.Prevadzka.Nazov
                        .VlastnaPrevadzkaAdresa = HS.Prevadzka.FakturacnaAdresa.CelaAdresabezStatu
                        If HS.Prevadzka.Telefon?.Cislo.IsEmpty = False Then .VlastnyTelefon = HS.Prevadzka.Telefon.Cislo
                        If HS.Prevadzka.Mail?.Cislo.IsEmpty = False Then .VlastnyMail = HS.Prevadzka.Mail.Cislo
                    End If
                End If

                ' Under a flag, for OV_PFD documents with OBJ, the creator's mail replaces the own
                ' mail when it is present.
                If appData.SpolocneAppDataEcoSun.Rallevik AndAlso Tpoh = eTpoh.OV_PFD AndAlso OBJ Then
                    If Not String.IsNullOrEmpty(Vytvoril?.Mail) Then
                        .VlastnyMail = Vytvoril.Mail
                    End If
                End If

                ' Weight is the ordered stock-unit quantity times the catalogue Hmotnost, for
                ' example 3 × 2.5 = 7.5. Items without a card or a catalogue add nothing.
                For Each Polozka As tPolOPF In Polozky
                    If Polozka.SkladKarta?.Katalog IsNot Nothing Then
                        .HmotnostCelkom += Polozka.Objednane_mj * Polozka.SkladKarta.Katalog.Hmotnost
                    End If
                Next

                ' The document's own ICDPH wins over the organisation's.
                If Not Me.VlastneICDPH.IsEmpty Then
                    .VlastneICDPH = Me.VlastneICDPH
                Else
                    .VlastneICDPH = Vlastna.ICDPH
                End If

                _SumarPreTlac.Add(sumar)
            End With

            Return _SumarPreTlac
        End Get
    End Property

    ''' <summary>
    ''' Creates a supplier order in this unit of work from this document. It is committed only when
    ''' silent validation passes but returned either way, so the caller receives an unsaved document
    ''' when validation fails.
    ''' </summary>
    Public Function VytvorOBJV(ByVal lHlavnyDodavatel As tOrganizacia, ByVal lPrevadzka As tPrevadzka, ByRef text As String, ibaTietoPol As List(Of tPolOPF)) As tDokladOVPFD
        Dim DokV As New tDokladOVPFD(Uow)
        DokV.VytvorOBJPoDodavateloch(Me, lHlavnyDodavatel, lPrevadzka, text, ibaTietoPol)
        If Uow.Validacia(eUowValidacia.Potichu, Nothing, False) Then
            Uow.CommitChanges()
        End If

        Return DokV
    End Function

    ''' <summary>
    ''' For example, CisloOBJ 12, CisloPF 0 and an organisation give "OBJ:12 PF:0 " followed by the
    ''' organisation's name.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return CStr("OBJ:" & CisloOBJ.ToString & " PF:" & CisloPF.ToString & " " & Organizacia?.Nazov)
        End Get
    End Property

    ''' <summary>
    ''' Empty hook. Under a flag, KlonujDoRoku calls it on the clone before the clone is committed.
    ''' </summary>
    Protected Overridable Sub AkPrevzateZaradDoSkladu()
    End Sub

    ''' <summary>
    ''' Raised by KlonujDoRoku for the length of its run; OnSaved skips KlonujDoRoku while it is
    ''' set.
    ''' </summary>
    Public NeklonujDoDalsiehoRoku As Boolean

    ''' <summary>
    ''' Copies this document into later accounting years and returns True when at least one clone
    ''' was made. It runs only when Preneseny is set or ZdrojRok is not Nothing, and never for a
    ''' TrvalaObjednavka type. Under a flag, for tDokladODPFV, the condition becomes: PF set,
    ''' Preneseny not set and cezOnSaving False. pZdroj selects a starting year; without a usable
    ''' one, only the next year is targeted.
    ''' </summary>
    Public Function KlonujDoRoku(Optional ByVal cezOnSaving As Boolean = True, Optional ByVal pZdroj As String = "") As Boolean
        Dim vysledok As Boolean = False
        Dim prenesenyZAppData As Boolean = (Preneseny OrElse ZdrojRok IsNot Nothing)
        Dim povoleneRocneKlonovanie As Boolean
        ' In calendar years pZdroj must also be numeric to select a range; in other year schemes
        ' any non-empty name does.
        If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            povoleneRocneKlonovanie = pZdroj.IsNotEmpty AndAlso IsNumeric(pZdroj)
        Else
            povoleneRocneKlonovanie = pZdroj.IsNotEmpty
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso TypeOf (Me) Is tDokladODPFV Then
            prenesenyZAppData = PF AndAlso Not Preneseny AndAlso Not cezOnSaving
        End If

        If Typ.TrvalaObjednavka Then prenesenyZAppData = False


        If prenesenyZAppData Then
            NeklonujDoDalsiehoRoku = True

            Dim znakNasobenia = String.Empty
            Dim pKvoliReferenciam As New List(Of String)
            Dim zoznamRokov As List(Of String)
            ' Calendar years: without a range, only start year + 1; with one, every tUctovnyRok
            ' starting in or after pZdroj's year, newest name first. Other schemes: with a range,
            ' every year starting on or after the named year's start, newest first; without one,
            ' just the following year, or nothing if there is none.
            If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If Not povoleneRocneKlonovanie Then
                    zoznamRokov = New List(Of String) From {(AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year + 1).ToString}
                Else
                    zoznamRokov = (From Roky In New XPQuery(Of tUctovnyRok)(Uow) Where Roky.Zaciatok.Year >= CInt(pZdroj) Select Roky.Nazov Order By Nazov Descending).ToList
                End If
            Else
                Dim fKalendar As AppRok = Nothing
                AplikaciaDataEcoSun.ROTDict.HlavneRoky.TryGetValue(pZdroj, fKalendar)

                If povoleneRocneKlonovanie AndAlso fKalendar IsNot Nothing Then
                    zoznamRokov = (From Roky In New XPQuery(Of tUctovnyRok)(Uow) Where Roky.Zaciatok >= fKalendar.RokuZaciatok Order By Roky.Zaciatok Descending Select Roky.Nazov).ToList
                Else
                    Dim roNasledujuci As AppRok = AplikaciaDataEcoSun.ROTDict.NasledujuciRok(AplikaciaDataEcoSun.ROT.AppRok)
                    If roNasledujuci IsNot Nothing Then
                        zoznamRokov = New List(Of String) From {roNasledujuci.Rok}
                    Else
                        zoznamRokov = New List(Of String)
                    End If
                End If

            End If

            For Each Rok In zoznamRokov
                Dim UowK As UnitOfWorkEcoSun
                ' The current year's unit of work is reused, so it is not disposed; years whose
                ' unit of work cannot be opened are skipped.
                If Rok = Uow.AplikaciaData.Rok Then
                    UowK = Uow
                Else
                    UowK = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, Rok, eAplikaciaTyp.Fakturacia, "1")
                End If

                If UowK Is Nothing Then Continue For
                ' A clone result of Nothing stores nothing for that year and leaves the result
                ' flag unchanged.
                Dim ClonedObject As tDokladOPF = CType(ClonerHelper.CloneRocna(False, pKvoliReferenciam, Uow, Me, UowK, znakNasobenia), tDokladOPF)

                If ClonedObject IsNot Nothing Then
                    ' Carries produced and corrected quantities forward before the clone is saved.
                    ' Under a flag, the source is marked Preneseny and the clone records the
                    ' source year.
                    NastavVeciRocnejUzavierky(Me, ClonedObject)
                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                        Me.Preneseny = True
                        ClonedObject.ZdrojRok = Uow.AplikaciaData.ROT.AppRok.Rok
                    End If

                    ' A deleted source deletes its clone, so deletion spreads to later years;
                    ' otherwise the clone recomputes its Vybavena from its own items.
                    If Me.IsDeleted Then
                        ClonedObject.Delete()
                    Else
                        ClonedObject.AktualizaciaVybavenosti()
                    End If

                    ClonedObject.StavOBJ = StavOBJ

                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
                        ClonedObject.AkPrevzateZaradDoSkladu()
                    End If

                    UowK.CommitChanges()

                    ' After the commit, each item's stock card is recalculated in full with that
                    ' unit of work's negative-stock setting ignored, and the setting is restored
                    ' after each card.
                    For Each pol As tPolOPF In ClonedObject.Polozky
                        If pol.SkladKarta IsNot Nothing Then
                            pol.Uow.AplikaciaDataEcoSun.IgnorujNastavniaZapornehoStavu = True
                            pol.SkladKarta.PrepocetJednejKomplet(False)
                            pol.Uow.AplikaciaDataEcoSun.IgnorujNastavniaZapornehoStavu = False
                        End If
                    Next
                    vysledok = True
                End If

                If Not UowK Is Uow Then UowK.Dispose()
            Next
            NeklonujDoDalsiehoRoku = False

            ' When not called from OnSaved, the source's own changes, such as Preneseny, are
            ' committed here.
            If cezOnSaving = False Then
                Uow.CommitChanges()
            End If
        End If

        Return vysledok
    End Function
    ''' <summary>
    ''' Lazily loads the copy with the same Oid from the ZdrojRok year, and falls back to this
    ''' document when ZdrojRok is empty or no copy exists. Only a found copy is cached, so a missing
    ''' copy is looked up again on every read.
    ''' </summary>
    Private _ZdrojDokladOpf As tDokladOPF
    Public ReadOnly Property ZdrojDokladOpf As tDokladOPF
        Get
            If ZdrojRok.IsNotEmpty Then
                Dim ZdrojUOW As UnitOfWorkEcoSun
                If _ZdrojDokladOpf Is Nothing Then
                    ZdrojUOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, ZdrojRok, eAplikaciaTyp.Fakturacia, "1")
                    _ZdrojDokladOpf = ZdrojUOW.FindObjectByOid(Of tDokladOPF)(Oid, False)
                End If
            End If

            Return If(_ZdrojDokladOpf, Me)
        End Get
    End Property
    ''' <summary>
    ''' Only for Preneseny documents: loads and caches the copy with the same Oid from the next
    ''' year, which is year number + 1 for calendar years, otherwise the next entry of ROTDict.
    ''' Returns Nothing when the document is not carried over, when there is no next year or when no
    ''' copy is found.
    ''' </summary>
    Private _dokladOpfNasledujuciRok As tDokladOPF
    Public ReadOnly Property DokladOpfNasledujuciRok As tDokladOPF
        Get
            If _dokladOpfNasledujuciRok Is Nothing AndAlso Preneseny Then
                If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                    Dim uowNasRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, (Me.AplikaciaDataEcoSun.RokAkoInt()) + 1, eAplikaciaTyp.Fakturacia, "1")
                    _dokladOpfNasledujuciRok = uowNasRok.FindObjectByOid(Of tDokladOPF)(Oid, False)
                Else
                    Dim nasledujuciRok = AplikaciaDataEcoSun.ROTDict.NasledujuciRok(AplikaciaDataEcoSun.ROT.AppRok)
                    If nasledujuciRok IsNot Nothing Then
                        Dim uowNasRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, nasledujuciRok.Rok, eAplikaciaTyp.Fakturacia, "1")
                        _dokladOpfNasledujuciRok = uowNasRok.FindObjectByOid(Of tDokladOPF)(Oid, False)
                    End If
                End If
            End If

            Return _dokladOpfNasledujuciRok
        End Get
    End Property

    ''' <summary>
    ''' Runs after saving a document that has a source year. Under one flag, its state is pushed
    ''' back through the state routine. Under another, deleting this copy clears Preneseny on the
    ''' source, which KlonujDoRoku checks.
    ''' </summary>
    Private Sub AktualizujZdrojKlonu()

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex Then
            Me.zmenStavObjPelmevex(False)
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            If Me.IsDeleted Then
                Dim rok As String = ZdrojRok
                Dim zdrojoveUow As UnitOfWorkEcoSun
                Dim mg As AppRok = Nothing
                ' The year text resolves by name for a known non-calendar year, otherwise through
                ' CInt.
                If AplikaciaDataEcoSun.ROTDict.HlavneRoky.TryGetValue(rok, mg) AndAlso Not mg.JeKalendarny Then
                    zdrojoveUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, rok, eAplikaciaTyp.Objednavky, "1")
                Else
                    zdrojoveUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, CInt(rok), eAplikaciaTyp.Objednavky, "1")
                End If
                Dim zdrojKluc = zdrojoveUow.FindObjectByOid(Of tDokladOPF)(Oid, False)
                If zdrojKluc IsNot Nothing Then
                    zdrojKluc.Preneseny = False
                    zdrojoveUow.CommitChanges()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared across all instances. The commits below raise OnSaved on the other-year copies, which
    ''' call this method again, and the flag makes those nested calls return at once.
    ''' </summary>
    Private Shared PrebiehaKlonujDoVsetkychRokov As Boolean = False
    Private Sub KlonujDoVsetkychRokov()
        If PrebiehaKlonujDoVsetkychRokov = True Then Return
        PrebiehaKlonujDoVsetkychRokov = True

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
            Dim zdroj As tDokladOPF = Me

            ' Copies the OznacD and OznacF members item by item from this document to a copy,
            ' matching items on Oid; target items without a match are left alone.
            Dim nastavDodaneZoStaryRokCast = Sub(objZdroj As tDokladOPF, objCiel As tDokladOPF)
                                                 For Each cielPol As tPolOPF In objCiel.Polozky
                                                     Dim zdrojPol = (From p In objZdroj.Polozky.Cast(Of tPolOPF) Where p.Oid = cielPol.Oid).FirstOrDefault()
                                                     If zdrojPol IsNot Nothing Then
                                                         Dim KvantitaPovoDodane As String = zdrojPol.GetMemberValue("OznacD")?.ToString()
                                                         Dim KvantitaPovoFinal As String = zdrojPol.GetMemberValue("OznacF")?.ToString()
                                                         cielPol.SetMemberValue("OznacD", KvantitaPovoDodane)
                                                         cielPol.SetMemberValue("OznacF", KvantitaPovoFinal)
                                                     End If
                                                 Next
                                             End Sub

            ' Walks forward through the next-year copies, committing each one. It stops at
            ' Nothing, at this document, or when a copy names itself as its next year.
            Dim doklNaKlonov As tDokladOPF = DokladOpfNasledujuciRok
            While Not doklNaKlonov Is Nothing AndAlso Not doklNaKlonov Is Me
                nastavDodaneZoStaryRokCast.Invoke(zdroj, CType(doklNaKlonov, tDokladOPF))
                doklNaKlonov.Uow.CommitChanges()

                doklNaKlonov = If(doklNaKlonov Is doklNaKlonov.DokladOpfNasledujuciRok, Nothing, doklNaKlonov.DokladOpfNasledujuciRok)
            End While

            'klonovanie do ZdrojoveRokom
            doklNaKlonov = ZdrojDokladOpf
            ' Then walks back through the source-year copies. ZdrojDokladOpf returns the document
            ' itself when it has no source, which ends the loop.
            While Not doklNaKlonov Is Nothing AndAlso Not doklNaKlonov Is Me
                nastavDodaneZoStaryRokCast.Invoke(zdroj, CType(doklNaKlonov, tDokladOPF))
                doklNaKlonov.Uow.CommitChanges()

                doklNaKlonov = If(doklNaKlonov Is doklNaKlonov.ZdrojDokladOpf, Nothing, doklNaKlonov.ZdrojDokladOpf)
            End While
        End If
        PrebiehaKlonujDoVsetkychRokov = False
    End Sub

    ''' <summary>
    ''' Only for tDokladODPFV sources. Each clone item matched by Oid adds this year's finished
    ''' production to the carried totals; for example, carried 5 plus finished orders producing 3
    ''' and 2 gives 10. Only VP items whose VyrobnyPrikaz.Stav is "V" count, and the year's
    ''' DodaneKorekcia is added to DodaneKorekciaPredosleRoky.
    ''' </summary>
    Public Sub NastavVeciRocnejUzavierky(ByVal objZdroj As tDokladOPF, ByVal objCiel As tDokladOPF)
        For Each polCiel As tPolOPF In objCiel.Polozky
            Dim polZdroj = (From p In objZdroj.Polozky.Cast(Of tPolOPF) Where p.Oid = polCiel.Oid).FirstOrDefault()

            If polZdroj IsNot Nothing Then
                If TypeOf (objZdroj) Is tDokladODPFV Then
                    polCiel.PocStavVyrobeneDokoncenychVP = polZdroj.PocStavVyrobeneDokoncenychVP + CType(objZdroj, tDokladODPFV).PolozkyVP.Where(Function(p) p.ObjednavkaPol.Oid = polZdroj.Oid AndAlso p.VyrobnyPrikaz.Stav = "V").Sum(Function(p) p.Vyrobene)
                    polCiel.MnozstvoNaVPDokoncenychPredosleRoky = polZdroj.MnozstvoNaVPDokoncenychPredosleRoky + CType(objZdroj, tDokladODPFV).PolozkyVP.Where(Function(p) p.ObjednavkaPol.Oid = polZdroj.Oid AndAlso p.VyrobnyPrikaz.Stav = "V").Sum(Function(p) (p.Prijem_mj - p.Korekcia_mj))
                    polCiel.DodaneKorekciaPredosleRoky = polZdroj.DodaneKorekciaPredosleRoky + polZdroj.DodaneKorekcia
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds copies of the given items to this document, with their outstanding quantity
    ''' (PotrebneDodat) as the new Vydaj or Prijem, depending on the source document's TpohVydaj.
    ''' Oids that do not resolve are skipped. Each copy is queued so that the next save writes the
    ''' matching correction on its source item (see DodaneKorekcia).
    ''' </summary>
    Public Sub ImportujPolozkyAUrobKorekciuPovodnychPoloziek(ByVal list As List(Of Guid))
        For Each pomOid As Guid In list
            Dim pol As tPolOPF = Uow.GetObjectByKey(Of tPolOPF)(pomOid)
            If pol IsNot Nothing Then
                Dim lPolozkyFa As New tPolOPF(Uow)
                lPolozkyFa.AplikacnaLogikaVypnuta = True

                lPolozkyFa = CType(pol.Kopia, tPolOPF)
                lPolozkyFa.iPoradieRiadku = 0
                If pol.DokladOPF.TpohVydaj Then
                    lPolozkyFa.Vydaj = pol.PotrebneDodat
                    lPolozkyFa.Vydaj_mj = pol.PotrebneDodat_mj
                Else
                    lPolozkyFa.Prijem = pol.PotrebneDodat
                    lPolozkyFa.Prijem_mj = pol.PotrebneDodat_mj
                End If
                lPolozkyFa.ImportPolOPF = pol
                ListImportovanychPoloziek.Add(lPolozkyFa)
                Polozky.Add(lPolozkyFa)
                lPolozkyFa.AplikacnaLogikaVypnuta = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Both overloads record the event through the base class and then write it into the document's
    ''' event list with the same arguments.
    ''' </summary>
    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String)
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
    End Sub

    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String, pPoznamka As String)
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
    End Sub

    ''' <summary>
    ''' The text must be a Guid string, because NastavDobropis parses it on the first save.
    ''' </summary>
    Public Sub SetOidDobropisovanehoDokl(ByVal loiddobrop As String)
        _PomOidDobroDokl = loiddobrop
    End Sub

    ''' <summary>
    ''' The copy gets the current user as creator for each flag it carries and is no longer marked
    ''' as cancelled or invalid. It loses its signed attachments; unsigned ones stay.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim novyDoklad As tDokladOPF = CType(MyBase.Kopia(), tDokladOPF)
        If novyDoklad.PF Then
            novyDoklad.VytvorilFA = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        End If
        If novyDoklad.OBJ Then
            novyDoklad.Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        End If
        novyDoklad.CisloDobropisu = 0
        novyDoklad.NeplatnyDoklad = False
        Dim tmpPrilohy As List(Of tPrilohaRocna) = (From p In novyDoklad.Prilohy.Cast(Of tPrilohaRocna)() Where p.Podpisana = True).ToList
        Uow.Delete(tmpPrilohy)
        Return novyDoklad

    End Function

    ''' <summary>
    ''' Reused collection for printing VAT lines, rebuilt on every read.
    ''' </summary>
    Private _DphPolozkyPreTlac As XPCollectionSun(Of tDphPreTlac)

    Public Overrides ReadOnly Property DphPolozkyPreTlac As XPCollectionSun(Of tDphPreTlac)
        Get
            Dim dphPol As tDphPreTlac
            ' For home-currency documents, the CM columns are filled from the domestic values.
            Dim bolaDomacaMena As Boolean = (Mena Is Nothing OrElse Mena.Oid = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.Oid)
            If _DphPolozkyPreTlac Is Nothing Then
                _DphPolozkyPreTlac = New XPCollectionSun(Of tDphPreTlac)(Uow, False)
            Else
                _DphPolozkyPreTlac.RemoveAll()
            End If

            For Each lDph As tDphNedanova In DphPolozky

                dphPol = New tDphPreTlac(Uow, Me)
                dphPol.ImportPropertyFrom(lDph, False)

                ' PDF-type lines print their values before deduction and are skipped when all
                ' three are 0. In a foreign currency their CM columns are left unset.
                If dphPol.CharakterPolozky = eCharakterPolozkyDph.PDF Then
                    If dphPol.ZakladPredOdpoctom = 0 And dphPol.DphPredOdpoctom = 0 And dphPol.CelkomPredOdpoctom = 0 Then
                        Continue For
                    End If

                    dphPol.Sekcia = tDphPreTlac.eSekcia.PDFa
                    dphPol.ZakladTlac = dphPol.ZakladPredOdpoctom
                    dphPol.DphTlac = dphPol.DphPredOdpoctom
                    dphPol.CelkomTlac = dphPol.CelkomPredOdpoctom

                    'Urcene pre Zahraničnú menu
                    If bolaDomacaMena Then
                        dphPol.ZakladTlacCM = dphPol.ZakladPredOdpoctom
                        dphPol.DphTlacCM = dphPol.DphPredOdpoctom
                        dphPol.CelkomTlacCM = dphPol.CelkomPredOdpoctom
                    End If
                Else
                    ' Other lines print Zaklad, Dph and Celkom and are skipped when all three are
                    ' 0. In a foreign currency the CM columns take the Cm values.
                    If dphPol.Zaklad = 0 And dphPol.Dph = 0 And dphPol.Celkom = 0 Then
                        Continue For
                    End If

                    dphPol.Sekcia = tDphPreTlac.eSekcia.Dph
                    dphPol.ZakladTlac = dphPol.Zaklad
                    If bolaDomacaMena Then dphPol.ZakladTlacCM = dphPol.Zaklad Else dphPol.ZakladTlacCM = dphPol.CmZaklad
                    dphPol.DphTlac = dphPol.Dph
                    If bolaDomacaMena Then dphPol.DphTlacCM = dphPol.Dph Else dphPol.DphTlacCM = dphPol.CmDph
                    dphPol.CelkomTlac = dphPol.Celkom
                    If bolaDomacaMena Then dphPol.CelkomTlacCM = dphPol.Celkom Else dphPol.CelkomTlacCM = dphPol.CmCelkom
                End If

                _DphPolozkyPreTlac.Add(dphPol)
            Next
            ' Sorted by rate percent descending, then by DphPlnenie.Kod ascending.
            _DphPolozkyPreTlac.Sorting.Add(New SortProperty($"{NameOf(tDphPreTlac.DphSadzba)}.{NameOf(tDphSadzba.Percento)}", DevExpress.Xpo.DB.SortingDirection.Descending))
            _DphPolozkyPreTlac.Sorting.Add(New SortProperty($"{NameOf(tDphPreTlac.DphPlnenie)}.{NameOf(tDphPlnenie.Kod)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Return _DphPolozkyPreTlac
        End Get
    End Property

End Class
