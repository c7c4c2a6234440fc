' Defines a stored bill-of-materials row that links a product card, or a production-order line, to
' one component card, with its quantity, price settings, warehouses and weight-loss figures.
' Prices are worked out on demand. Cena prepares the shared CenyNaKarte object through
' NastavCenyNaKarte, picks a source by AkaCena, then applies Prirazka, and Spolu multiplies that
' by Mnozstvo. When the global FenrevelModulyKalkulaciaJedal setting is on, OnChanged keeps gross
' weight, net weight, loss weight and loss percent consistent with each other. It uses the
' prepocetPrebieha guard and a one-shot flag so that the property sets it makes do not recurse
' without limit.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Data
Imports System.Security.Principal
Imports System.ComponentModel

''' <summary> komponentár, Preklad: COMPONENTS, library</summary>
<Aplikacia(eAplikaciaTyp.PlanovaneNakupyVyroby)>
<NazovTabulky("Komponentár", "Komponentár")>
Public Class tKomponentar
    Inherits XpoEcoSunRocna
    Implements ObneDor.Fw.Data.iPoradie

    ''' <summary>
    ''' Backing field for VydajDoMinusu, declared apart from the other backing fields.
    ''' </summary>
    Dim _vydajDoMinusu As Boolean

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Registers a tKomponentarValidator through ValidatorGlobal.PridajValidator and hands the
    ''' returned validator to InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tKomponentarValidator))
    End Sub

    <IndexedAttribute> <ComponentModel.DXDisplayName(GetType(tPol), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            ' The change is reported under the name PoradieRiadku, not iPoradieRiadku, so
            ' OnChanged and listeners receive that name.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Private _PoradieRiadku As Decimal

    <Association("Karta-Komponent")> <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Vyrobok), "Výrobok")> _
    Public Property Vyrobok As tKarta
        Get
            Return _vyrobok
        End Get
        Set
            SetPropertyValue(NameOf(Vyrobok), _vyrobok, Value)
        End Set
    End Property
    Private _vyrobok As tKarta

    <Association("VpPol-Komponent")> <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(VyrobnyPrikazPol), "Položka výrobného príkazu")> _
    Public Property VyrobnyPrikazPol As tVyrobnyPrikazPol
        Get
            Return _VyrobnyPrikazPol
        End Get
        Set(ByVal value As tVyrobnyPrikazPol)
            SetPropertyValue(NameOf(VyrobnyPrikazPol), _VyrobnyPrikazPol, value)
        End Set
    End Property
    Private _VyrobnyPrikazPol As tVyrobnyPrikazPol

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Komponent), "Komponent")> _
    Public Property Komponent As tKarta
        Get
            Return _Komponent
        End Get
        Set
            SetPropertyValue(NameOf(Komponent), _Komponent, Value)
        End Set
    End Property
    Private _Komponent As tKarta

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(OriginalnyKomponentOid), "Oid originálneho komponentu")> _
    Public Property OriginalnyKomponentOid As Guid
        Get
            Return _originalnyKomponentOid
        End Get
        Set
            SetPropertyValue(NameOf(OriginalnyKomponentOid), _originalnyKomponentOid, Value)
        End Set
    End Property
    Private _originalnyKomponentOid As Guid

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(OriginalnyKomponent), "Originálny komponent")> _
    <ShowInGrid(InGrid.hide)> _
    Public ReadOnly Property OriginalnyKomponent As tKarta
        Get
            ' An empty Guid means no original component was recorded, so no lookup is made.
            If OriginalnyKomponentOid = Guid.Empty Then
                Return Nothing
            Else
                ' Looked up by key in the unit of work on every read; nothing is cached here.
                Return Uow.GetObjectByKey(Of tKarta)(OriginalnyKomponentOid)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Aggregated, so the alternative rows belong to this component row.
    ''' </summary>
    <Aggregated> <Association("Komponentar-Alternativa", GetType(tKomponentarAlternativa))> _
    Public ReadOnly Property Alternativy As XPCollectionSun(Of tKomponentarAlternativa)
        Get
            Return GetCollection(Of tKomponentarAlternativa)(NameOf(Alternativy))
        End Get
    End Property

    ''' <summary>
    ''' True when any tKomponentarAlternativa row anywhere names this row's component card as its
    ''' Alternativa, not only rows in this row's own Alternativy.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(JeAlternativa), "Je alternatívny komponent")> _
    <PersistentAlias("[<tKomponentarAlternativa>][Alternativa.Oid = ^.Komponent.Oid].Exists")> _
    Public ReadOnly Property JeAlternativa As Boolean
        Get
            Return EvaluateAlias(NameOf(JeAlternativa))
        End Get
    End Property

    ''' <summary>
    ''' True when this row's own Alternativy collection has at least one item.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(MaAlternativy), "Má alternatívy")> _
    <PersistentAlias(NameOf(Alternativy) & ".Exists")> _
    Public ReadOnly Property MaAlternativy As Boolean
        Get
            Return EvaluateAlias(NameOf(MaAlternativy))
        End Get
    End Property

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(KomponentNV), "Komponent na sklade NV")> _
    Public ReadOnly Property KomponentNV As tKarta
        Get
            ' Only a found card is cached. If the query returns Nothing, the lookup runs again on
            ' the next read. It does not re-run after Komponent or VyrobnySklad change once a card
            ' has been cached.
            If _komponentNV Is Nothing And VyrobnySklad IsNot Nothing Then
                ' Finds the first card of the same catalog item that sits in the production
                ' warehouse.
                _komponentNV = Uow.Query(Of tKarta) _
                    .Where(Function(k) k.Katalog.Oid = Komponent.Katalog.Oid And k.Sklad.Oid = VyrobnySklad.Oid).FirstOrDefault
            End If
            Return _komponentNV
        End Get
    End Property
    Private _komponentNV As tKarta

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(SkupinaZostava), "Skupina")> _
    Public Property SkupinaZostava As tKomponentSkupina
        Get
            Return _skupinaZostava
        End Get
        Set
            SetPropertyValue(NameOf(SkupinaZostava), _skupinaZostava, Value)
        End Set
    End Property
    Private _skupinaZostava As tKomponentSkupina

    <SizeAttribute(100)>
    Public Property Zostava As String
        Get
            Return _zostava
        End Get
        Set
            SetPropertyValue(NameOf(Zostava), _zostava, Value)
        End Set
    End Property
    Private _zostava As String

    <SizeAttribute(100)> <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Vykres), "Výkres")> _
    Public Property Vykres As String
        Get
            Return _vykres
        End Get
        Set
            SetPropertyValue(NameOf(Vykres), _vykres, Value)
        End Set
    End Property
    Private _vykres As String

    Public Property KategoriaE As String
        Get
            Return _kategoriaE
        End Get
        Set
            SetPropertyValue(NameOf(KategoriaE), _kategoriaE, Value)
        End Set
    End Property
    Private _kategoriaE As String

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Mnozstvo), "Množstvo")> _
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set
            SetPropertyValue(NameOf(Mnozstvo), _mnozstvo, Value)
        End Set
    End Property
    Private _mnozstvo As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(CenaPevna), "Cena pevná")> _
    <PersistentAttribute("CenaPevna")> _
    Public Property CenaPevna As Decimal
        Get
            Return _cenaPevna
        End Get
        Set
            SetPropertyValue(NameOf(CenaPevna), _cenaPevna, Value)
        End Set
    End Property
    Private _cenaPevna As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(CenaNavrhova), "Cena návrhová")> _
    <PersistentAttribute("CenaNavrhovana")> _
    Public Property CenaNavrhova As Decimal
        Get
            Return _cenaNavrhova
        End Get
        Set
            SetPropertyValue(NameOf(CenaNavrhova), _cenaNavrhova, Value)
        End Set
    End Property
    Private _cenaNavrhova As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Prirazka), "Prirážka")> _
    Public Property Prirazka As Decimal
        Get
            Return _prirazka
        End Get
        Set
            SetPropertyValue(NameOf(Prirazka), _prirazka, Value)
        End Set
    End Property
    Private _prirazka As Decimal

    ''' <summary>
    ''' Overhead when the component's catalog item is a non-stock item or is flagged
    ''' RezijnaNaKomponentari. It is False when there is no component or no catalog.
    ''' </summary>
    Public ReadOnly Property Rezijna As Boolean
        Get
            Return If(Komponent?.Katalog Is Nothing, False,
                If(Komponent.Katalog.Charakter = eCharakterKarty.Neskladová Or Komponent.Katalog.RezijnaNaKomponentari, True, False))
        End Get
    End Property

    ''' <summary>Hodnota predstavuje MG (Množstvo a AG Cena Priemerná) na Karte.</summary>
    <ShowInGrid(InGrid.hide)> <ComponentModel.DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(SumaCenaPriem), "Suma v priem.cene")>
    <PersistentAlias(NameOf(Komponent) & "." & NameOf(tKarta.Katalog) & "." & NameOf(tKatalog.CenaPriem) & " * " & NameOf(Mnozstvo))> _
    <OpravnenieStlpca("VidietMarzu")> _
    Public ReadOnly Property SumaCenaPriem As Decimal
        Get
            Return EvaluateAlias(NameOf(SumaCenaPriem))
        End Get
    End Property
    ''' <summary>Hodnota predstavuje MG (Množstvo a Cena Pevná) na Karte v komponentáre</summary>
    <ShowInGrid(InGrid.hide)> <ComponentModel.DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(SumaCenaPevna), "Suma v pevnej cene")> _
    <PersistentAlias(NameOf(CenaPevna) & " * " & NameOf(Mnozstvo))> _
    Public ReadOnly Property SumaCenaPevna As Decimal
        Get
            Return EvaluateAlias(NameOf(SumaCenaPevna))
        End Get
    End Property

    ''' <summary>
    ''' Uses the proposed price when it is non-zero, otherwise the computed Cena. For example,
    ''' CenaNavrhova 0, Cena 8 and Mnozstvo 3 give 24.
    ''' </summary>
    <ShowInGrid(InGrid.hide)> <ComponentModel.DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(SumaCenaNavrhova), "Suma v navrhovej cene")> _
    <PersistentAlias("iif(CenaNavrhova<>0,CenaNavrhova,Cena) * " & NameOf(Mnozstvo))> _
    Public ReadOnly Property SumaCenaNavrhova As Decimal
        Get
            Return EvaluateAlias(NameOf(SumaCenaNavrhova))
        End Get
    End Property

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(AkaCena), "Typ ceny")> _
    Public Property AkaCena As eCenaKomponentu
        Get
            Return _akaCena
        End Get
        Set
            SetPropertyValue(NameOf(AkaCena), _akaCena, Value)
        End Set
    End Property
    Private _akaCena As eCenaKomponentu

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(VyrobnySklad), "Výrobný sklad")> _
    Public Property VyrobnySklad As tSklad
        Get
            Return _vyrobnySklad
        End Get
        Set
            SetPropertyValue(NameOf(VyrobnySklad), _vyrobnySklad, Value)
        End Set
    End Property
    Private _vyrobnySklad As tSklad

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(SurovinovySklad), "Surovinový sklad")> _
    Public Property SurovinovySklad As tSklad
        Get
            Return _surovinovySklad
        End Get
        Set
            SetPropertyValue(NameOf(SurovinovySklad), _surovinovySklad, Value)
        End Set
    End Property
    Private _surovinovySklad As tSklad

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(KategoriaPolCP), "Kategória na CP")> _
    Public Property KategoriaPolCP As tKategoriaPolCP
        Get
            Return _kategoriaPolCP
        End Get
        Set
            SetPropertyValue(NameOf(KategoriaPolCP), _kategoriaPolCP, Value)
        End Set
    End Property
    Private _kategoriaPolCP As tKategoriaPolCP

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(Netlacit), "Netlačiť")> _
    Public Property Netlacit As Boolean
        Get
            Return _netlacit
        End Get
        Set
            SetPropertyValue(NameOf(Netlacit), _netlacit, Value)
        End Set
    End Property
    Private _netlacit As Boolean

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(VydajDoMinusu), "Povoliť výdaj do mínusu")> _
    Public Property VydajDoMinusu As Boolean
        Get
            Return _vydajDoMinusu
        End Get
        Set
            SetPropertyValue(NameOf(VydajDoMinusu), _vydajDoMinusu, Value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(HlavnyKomponent), "Hlavný komponent")> _
    Public Property HlavnyKomponent As Boolean
        Get
            Return _hlavnyKomponent
        End Get
        Set
            SetPropertyValue(NameOf(HlavnyKomponent), _hlavnyKomponent, Value)
        End Set
    End Property
    Private _hlavnyKomponent As Boolean

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(FixneMnozstvo), "Fixné množstvo")> _
    Public Property FixneMnozstvo As Boolean
        Get
            Return _fixneMnozstvo
        End Get
        Set
            SetPropertyValue(NameOf(FixneMnozstvo), _fixneMnozstvo, Value)
        End Set
    End Property
    Private _fixneMnozstvo As Boolean

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(UlozenaCena), "Uložená cena výrobnej kalkulácie")> _
    Public Property UlozenaCena As Decimal
        Get
            Return _ulozenaCena
        End Get
        Set
            SetPropertyValue(NameOf(UlozenaCena), _ulozenaCena, Value)
        End Set
    End Property
    Private _ulozenaCena As Decimal

    ''' <summary>
    ''' Created on the first Cena read and then reused and changed by every later price calculation
    ''' on this object.
    ''' </summary>
    <NonPersistent>
    <VisibleForReport>
    Public CenyNaKarte As CenyNaKarte

    ''' <summary>Vráti cenu komponentu</summary>
    <ShowInGrid(InGrid.hide)>
    Public ReadOnly Property Cena As Decimal
        Get
            ' Price for a single unit of the parent, passed on to the parameterized overload.
            Return Cena(1)
        End Get
    End Property

    ''' <summary>Vráti cenu komponentu</summary>
    Public ReadOnly Property Cena(Optional ByVal pocet As Decimal = 1) As Decimal
        Get
            ' Must exist before NastavCenyNaKarte, which writes into it without checking for
            ' Nothing.
            If CenyNaKarte Is Nothing Then CenyNaKarte = New CenyNaKarte(False)
            NastavCenyNaKarte()

            If Komponent IsNot Nothing Then
                ' A component card without a warehouse yields 0 at once, whatever AkaCena says,
                ' and the surcharge is skipped.
                If Komponent.Sklad Is Nothing Then Return 0
                CenyNaKarte.OidSkladu = Komponent.Sklad.Oid
                CenyNaKarte.SkladNeviazany = Komponent.Sklad.Neviazany
            Else
                ' With no component, the warehouse context is cleared so no earlier warehouse
                ' stays in the reused object.
                CenyNaKarte.OidSkladu = Guid.Empty
                CenyNaKarte.SkladNeviazany = False
            End If

            Dim vyslednaCena As Decimal
            ' Order matters: a fixed price is used even when Komponent is Nothing, and the other
            ' price types need a component.
            If AkaCena = eCenaKomponentu.Pevná Then
                vyslednaCena = CenaPevna
            ElseIf Komponent Is Nothing Then
                vyslednaCena = 0
            ElseIf AkaCena = eCenaKomponentu.Kalkulačná Then
                vyslednaCena = Komponent.Cena(Mnozstvo * pocet)
            Else
                'Zarátať uložená cena z dátumu vyrobného príkazu. Ak nie je, tak z dátumu dodania. Ak nie je ani ten, tak Zarátať uložená cena na aktuálny dátum
                If String.IsNullOrEmpty(CenyNaKarte.DatumPole) OrElse AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        ' For a calendar year, the date is day 1 of the month given by ObdobieStr
                        ' in the year Rok.
                        CenyNaKarte.ZaDatum = New Date(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.ObdobieStr, 1)
                    Else
                        CenyNaKarte.ZaDatum = Uow.AplikaciaData.ROT.AppRok.ZaciatokObdobia(Uow.AplikaciaData.ROT.Obdobie)
                    End If
                    ' Called again so the prepared fields match the new ZaDatum.
                    CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                End If
                vyslednaCena = Komponent.DajPlatnuCenu(CenyNaKarte)
            End If

            ' Prirazka is a percentage. For example, a price of 10 with Prirazka 20 becomes 10 ×
            ' 1.2 = 12, and a negative Prirazka lowers the price.
            If Prirazka <> 0 Then vyslednaCena *= 1 + Prirazka / 100
            Return vyslednaCena
        End Get
    End Property

    ''' <summary>Vráti spolu cenu komponentu</summary>
    <ShowInGrid(InGrid.hide)>
    Public ReadOnly Property Spolu As Decimal
        Get
            Return Spolu(1)
        End Get
    End Property
    ''' <summary>Vráti spolu cenu komponentu</summary>
    Public ReadOnly Property Spolu(Optional ByVal pocet As Decimal = 1) As Decimal
        Get
            ' Unit price for the given count times the row quantity. For example, Cena 12 and
            ' Mnozstvo 3 give 36.
            Return (Cena(pocet) * Mnozstvo)
        End Get
    End Property


    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(HmotnostHruba), "Hrubá hmotnosť")> _
    Public Property HmotnostHruba As Decimal
        Get
            Return _hmotnostHruba
        End Get
        Set
            SetPropertyValue(NameOf(HmotnostHruba), _hmotnostHruba, Value)
        End Set
    End Property
    Private _hmotnostHruba As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(HmotnostCista), "Čistá hmotnosť")> _
    Public Property HmotnostCista As Decimal
        Get
            Return _hmotnostCista
        End Get
        Set
            SetPropertyValue(NameOf(HmotnostCista), _hmotnostCista, Value)
        End Set
    End Property
    Private _hmotnostCista As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(StrataHmotnost), "Strata hmotnosť")> _
    Public Property StrataHmotnost As Decimal
        Get
            Return _strataHmotnost
        End Get
        Set
            SetPropertyValue(NameOf(StrataHmotnost), _strataHmotnost, Value)
        End Set
    End Property
    Private _strataHmotnost As Decimal

    <ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", NameOf(StrataPercento), "Strata percento")> _
    Public Property StrataPercento As Decimal
        Get
            Return _strataPercento
        End Get
        Set
            SetPropertyValue(NameOf(StrataPercento), _strataPercento, Value)
        End Set
    End Property
    Private _strataPercento As Decimal

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' Clearing the association removes this row from the product card's component collection
        ' before deletion completes.
        Vyrobok = Nothing
    End Sub

    <NonPersistent>
    Public Property PolozkaVPpreTlac As tVyrobnyPrikazPol

    ''' <summary>
    ''' Precondition: CenyNaKarte is not Nothing. If the unit of work carries a CenyNaKarte as its
    ''' helper object, that object's date is reused; otherwise the date is set to the current
    ''' moment.
    ''' </summary>
    Public Sub NastavCenyNaKarte()
        Dim novy As Boolean = True
        If Uow.PomocnyObjekt IsNot Nothing Then
            If TypeOf Uow.PomocnyObjekt Is CenyNaKarte Then
                CenyNaKarte.ZaDatum = CType(Uow.PomocnyObjekt, CenyNaKarte).ZaDatum
                novy = False
            End If
        End If
        ' Runs before ZaDatum is set to Now for the new case, so it sees either the copied date or
        ' the date left from an earlier call.
        CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
        If novy Then CenyNaKarte.ZaDatum = Now
        ' The price level follows this row's AkaCena, and prices are computed from the bottom up
        ' (eDphVypocet.Zdola).
        CenyNaKarte.CenovaHladina = AkaCena
        CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' VB treats a Nothing string as empty in + concatenation, so a missing side leaves
            ' just the " - " separator with the other name.
            Return Vyrobok?.Katalog?.CisloNazov + " - " + Komponent?.Katalog?.CisloNazov
        End Get
    End Property

    ''' <summary>
    ''' Set while a weight recalculation runs, so the property sets inside it do not start another
    ''' recalculation.
    ''' </summary>
    <NonPersistent>
    Private prepocetPrebieha As Boolean = False
    ''' <summary>
    ''' Lets exactly one nested OnChanged run during a recalculation. It is cleared as soon as that
    ''' nested run starts.
    ''' </summary>
    <NonPersistent>
    Private jednorazovoPovolPocasPrepoctu As Boolean = False

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic switched off, only the base notification runs and no weights are
        ' derived.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        'Ak beží prepočet a je toto prvé opakovanie prepoctu, tak nedovolim dalsi prepocet.
        If AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKalkulaciaJedal AndAlso (Not prepocetPrebieha OrElse jednorazovoPovolPocasPrepoctu) Then
            prepocetPrebieha = True
            jednorazovoPovolPocasPrepoctu = False
            ' The unit code is compared lower-cased and trimmed, so "KG " counts as kilograms. Any
            ' missing link makes it Nothing, and both flags are then False.
            Dim mjKomponentu As String = Komponent?.Katalog?.MJ?.Kod?.ToLower?.Trim
            Dim ComponentJeKg As Boolean = mjKomponentu = "kg"
            Dim ComponentJeL As Boolean = mjKomponentu = "l"

            'Ak sa zmenil komponent alebo množstvo, tak prepočíta hrubú hmotnosť
            If propertyName = NameOf(Komponent) OrElse propertyName = NameOf(Mnozstvo) Then
                If ComponentJeKg Then
                    ' Kilograms become grams by multiplying by 1000. For example, Mnozstvo 0.5 kg
                    ' gives HmotnostHruba 500.
                    HmotnostHruba = DajHrubuHmotnost(Mnozstvo) 'ak je Komponent kg, tak Mnozstvo v kg bude predurčovať hodnotu za Hrubú hmotnosť Komponentu
                ElseIf ComponentJeL AndAlso AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ZU Then
                    HmotnostHruba = Mnozstvo 'ak je Komponent L, tak Mnozstvo v L bude predurčovať hodnotu za Hrubú hmotnosť Komponentu
                Else
                    ' Any other unit clears all four weight fields, so no stale loss figures stay.
                    HmotnostHruba = 0
                    HmotnostCista = 0
                    StrataPercento = 0
                    StrataHmotnost = 0
                End If
                'Čistá hmotnosť bude mať hodnotu zo skutočného Množstva Komponentu (nenavrhujeme hodnotu, ale užívateľovi uľahčujeme prácu)
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ZU Then
                    ' Allows the HmotnostCista set on the next line to run its own OnChanged. That
                    ' nested pass computes the loss from the new net weight. For example, gross
                    ' 500 and net 500 give 0 % and 0 loss. The nested pass also sets
                    ' prepocetPrebieha back to False before returning here.
                    jednorazovoPovolPocasPrepoctu = True
                    If ComponentJeKg Then HmotnostCista = HmotnostHruba Else HmotnostCista = Mnozstvo
                End If
                EndEdit()
            End If

            'Na vstupe máme Hrubú hmotnosť buď preddefinovanú z Množstva alebo užívateľom v rámci fázy Vstupy Q.C.
            Dim vstupQCmameHrubuHmotnost As Boolean = False
            ' Under ZU any non-zero gross weight enables the loss rules. Otherwise the component
            ' must also be in kilograms. This non-zero check keeps the divisions below from
            ' dividing by zero.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ZU Then
                vstupQCmameHrubuHmotnost = HmotnostHruba <> 0
            Else
                vstupQCmameHrubuHmotnost = ComponentJeKg AndAlso HmotnostHruba <> 0
            End If

            If vstupQCmameHrubuHmotnost Then
                If propertyName = NameOf(HmotnostCista) Then
                    'Ak sa zmenila ČISTÁ HMOTNOSŤ => prepočítaj STRATA PERCENTO a STRATU V HMOTNOSTI
                    NastavStratuPodlaCistejHmotnosti()
                    EndEdit()
                End If

                ' Percent drives the rest. For example, gross 500 and 10 % give a loss of 50 and a
                ' net weight of 450.
                If propertyName = NameOf(StrataPercento) Then
                    'Ak sa zmenilo STRATA PERCENTO => prepočítaj STRATU V HMOTNOSTI a ČISTÚ HMOTNOSŤ
                    StrataHmotnost = HmotnostHruba * (StrataPercento / 100)
                    HmotnostCista = HmotnostHruba - StrataHmotnost
                    EndEdit()
                End If

                ' The loss weight drives the rest. For example, gross 500 and loss 50 give a net
                ' weight of 450 and (1 − 450/500) × 100 = 10 %.
                If propertyName = NameOf(StrataHmotnost) Then
                    'Ak sa zmenilo STRATA V HMOTNOSTI (a nezmenila sa hrubá hmot. a strata percento) => prepočítaj ČISTÚ HMOTNOSŤ a STRATU V PERCENTO
                    HmotnostCista = HmotnostHruba - StrataHmotnost
                    StrataPercento = (1 - (HmotnostCista / HmotnostHruba)) * 100
                    EndEdit()
                End If
            End If
            ' Cleared only when the guarded block finishes normally. An exception inside it leaves
            ' the guard set, and later recalculations on this object are then skipped.
            prepocetPrebieha = False
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Converts kilograms to grams. For example, 1.25 gives 1250.
    ''' </summary>
    Public Function DajHrubuHmotnost(mnozstvoKomponentu As Decimal) As Decimal
        Return mnozstvoKomponentu * 1000
    End Function

    ''' <summary>
    ''' Precondition: HmotnostHruba is not zero, because Decimal division by zero throws. For
    ''' example, gross 500 and net 450 give 10 % and a loss of 50.
    ''' </summary>
    Public Sub NastavStratuPodlaCistejHmotnosti()
        StrataPercento = (1 - (HmotnostCista / HmotnostHruba)) * 100
        StrataHmotnost = HmotnostHruba - HmotnostCista
    End Sub

End Class
