' Holds one row of a production plan as a DevExpress XPO persistent object tied to a stock card
' (`tKarta`) by `KartaOid`. Each row stores twelve monthly plan slots, twelve VE slots copied from
' the card, stock figures and two need values. Rows form a two-level tree: a product row owns its
' semi-finished rows through the "Vyrobok-polotovar" association. Saving a row classifies it from
' the card's warehouse, copies the card's number, name and warehouse, and creates child rows for
' the card's semi-finished components. Changes to `Nebrat`, the priorities and the marking flag
' spread up to the parent and down to the children. Persistent aliases pick the plan or VE slot
' relative to `AktualneObdobie`, so need can be computed over the current period and the two after
' it.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Import), VXOznac(VXOznacAttribute.TypOznacovaniaVX.ir), NazovTabulky("Plán výroby", "Plány výroby")> _
Public Class tRallevikPlanVyroby
    Inherits XpoEcoSun
#Region "Const"
    ''' <summary>
    ''' Group captions passed to `GroupField`: card data, helper aliases, the plan slots and the VE
    ''' slots.
    ''' </summary>
    Public Const STR_Karta As String = "Údaje z karty"
    Public Const STR_Pomocne As String = "Pomocné"
    Public Const STR_Plan As String = "Plán 1-12"
    Public Const STR_VE As String = "VE 1-12"
#End Region
#Region "Enum"
    ''' <summary>
    ''' The first four members take the implicit values 0 to 3; `OnSaving` treats 0 (`Neurcene`) as
    ''' "not yet classified" and replaces it from the card's warehouse flags.
    ''' </summary>
    Public Enum eCharakter As Integer
        <Description("Neurčené")> Neurcene
        <Description("Výrobok")> Vyrobok
        <Description("Polotovar")> Polotovar
        <Description("Surovina")> Surovina
        ' s17g002cl: the other version's supply rows of the breakdown (002 GridRallevikPlanVyrobyRozpad colours them: purchase, issued order, production)
        <Browsable(False)> Nakup_KD_PC = 4
        <Browsable(False)> Objednavka_OV = 5
        <Browsable(False)> Vyroba_VO = 6
        ' s18a: the other version's rows taken over from the app (002 EditRallevikPlanVyroby edits only these, and new rows)
        <Browsable(False)> PrevzatyZApp = 7
    End Enum
#End Region
#Region "Property"
    ''' <summary>
    ''' Set automatically on the first save while still 0; `PrepocitajPotrebu` and `OnChanged`
    ''' branch on it, and only `Vyrobok` and `Polotovar` rows get a need computed.
    ''' </summary>
    <ShowInGrid(InGrid.Never)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Charakter", "Charakter")> _
    Public _
    Property Charakter As eCharakter
        Get
            Return _charakter
        End Get
        Set(value As eCharakter)
            SetPropertyValue("Charakter", _charakter, value)
        End Set
    End Property
    ''' <summary>
    ''' Period number that every `_obdobie` alias shifts by -1, 0, +1 or +2; values 1 to 12 keep the
    ''' shifts inside the month slots. It is also a month for `UowObdobieRok` on non-calendar years.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "AktualneObdobie", "Akt. Obdobie")> _
    Public _
    Property AktualneObdobie As Integer
        Get
            Return _aktualneObdobie
        End Get
        Set(value As Integer)
            SetPropertyValue("AktualneObdobie", _aktualneObdobie, value)
        End Set
    End Property
    ''' <summary>
    ''' Year used by `UowObdobieRok` to pick which year's unit of work the card is read from.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "AktualneObdobieRok", "Akt. rok")> _
    Public _
    Property AktualneObdobieRok As Integer
        Get
            Return _aktualneObdobieRok
        End Get
        Set(value As Integer)
            SetPropertyValue("AktualneObdobieRok", _aktualneObdobieRok, value)
        End Set
    End Property
    ''' <summary>
    ''' When `True`, the row's dynamic need is forced to 0 and the row is skipped when earlier
    ''' semi-finished demand is summed. `OnChanged` copies it to the parent and to all children.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Nebrat", "Nebrať")> _
    Public _
    Property Nebrat As Boolean
        Get
            Return _nebrat
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nebrat", _nebrat, value)
        End Set
    End Property
    ''' <summary>
    ''' Smaller values are served first: a semi-finished row's stock is reduced by the demand of
    ''' same-card rows with a smaller `PrioritaDec`. It is kept equal across a product and its
    ''' children by `OnChanged`.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "PrioritaDec", "Priorita")> _
    Public _
    Property PrioritaDec As Decimal
        Get
            Return _prioritaDec
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrioritaDec", _prioritaDec, value)
        End Set
    End Property
    ''' <summary>
    ''' Result of `PrepocitajPotrebu(False)`: for a product, the plan of three periods minus stock
    ''' and work in production; for a semi-finished row, the parent's need times `KusyKomp` less the
    ''' stock left after earlier priorities.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "SkutocnaPotreba", "Skut. pot.")> _
    Public _
    Property SkutocnaPotreba As Decimal
        Get
            Return _skutocnaPotreba
        End Get
        Set(value As Decimal)
            SetPropertyValue("SkutocnaPotreba", _skutocnaPotreba, value)
        End Set
    End Property
    ''' <summary>
    ''' Copy of `SkutocnaPotreba`, or 0 when `Nebrat` is set.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "DynamickaPotreba", "Dyn. pot.")> _
    Public _
    Property DynamickaPotreba As Decimal
        Get
            Return _dynamickaPotreba
        End Get
        Set(value As Decimal)
            SetPropertyValue("DynamickaPotreba", _dynamickaPotreba, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "DatumPoslednejAktualizacie", "Dát. pos. akt.")> _
    Public _
    Property DatumPoslednejAktualizacie As Date
        Get
            Return _datumPoslednejAktualizacie
        End Get
        Set(value As Date)
            SetPropertyValue("DatumPoslednejAktualizacie", _datumPoslednejAktualizacie, value)
        End Set
    End Property
    ''' <summary>
    ''' When non-zero, replaces the current period's plan in the product need formula; 0 means "use
    ''' `Plan_obdobiePlus0`".
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "ZostavajuciPlan", "Zos. plán")> _
    Public _
    Property ZostavajuciPlan As Decimal
        Get
            Return _zostavajuciPlan
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZostavajuciPlan", _zostavajuciPlan, value)
        End Set
    End Property
    ''' <summary>
    ''' Quantity of this component per unit of the parent product, taken from the component's
    ''' `Mnozstvo` when `DoplnPolotovary` creates the row.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "KusyKomp", "Kusy komp.")> _
    Public _
    Property KusyKomp As Decimal
        Get
            Return _kusyKomp
        End Get
        Set(value As Decimal)
            SetPropertyValue("KusyKomp", _kusyKomp, value)
        End Set
    End Property
    ''' <summary>
    ''' Parent product row; `Nothing` on product rows. Semi-finished need reads the parent's need
    ''' through it, so a `Polotovar` row needs a parent before its need is recomputed or it is
    ''' deleted.
    ''' </summary>
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Vyrobok", "Výrobok")> _
    <Association("Vyrobok-polotovar")> _
    Public _
    Property Vyrobok As tRallevikPlanVyroby
        Get
            Return _vyrobok
        End Get
        Set(value As tRallevikPlanVyroby)
            SetPropertyValue("Vyrobok", _vyrobok, value)
        End Set
    End Property
    ''' <summary>
    ''' Marks rows for a second, parallel need calculation that uses the `...Oznacene` fields
    ''' instead of the plain ones; synced across parent and children like `Nebrat`.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Oznacene", "Označené")> _
    Public _
    Property Oznacene As Boolean
        Get
            Return _oznacene
        End Get
        Set(value As Boolean)
            SetPropertyValue("Oznacene", _oznacene, value)
        End Set
    End Property
    ''' <summary>
    ''' Priority used only in the marked calculation, in the same way `PrioritaDec` is used in the
    ''' plain one.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "PrioritaDecOznacene", "Priorita označené")> _
    Public _
    Property PrioritaDecOznacene As Decimal
        Get
            Return _prioritaDecOznacene
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrioritaDecOznacene", _prioritaDecOznacene, value)
        End Set
    End Property
    ''' <summary>
    ''' Marked-mode copy of the need; unlike the plain one it is never zeroed by `Nebrat`.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "DynamickaPotrebaOznacene", "Dyn. pot. označ.")> _
    Public _
    Property DynamickaPotrebaOznacene As Decimal
        Get
            Return _dynamickaPotrebaOznacene
        End Get
        Set(value As Decimal)
            SetPropertyValue("DynamickaPotrebaOznacene", _dynamickaPotrebaOznacene, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "SkutocnaPotrebaOznacene", "Skut. pot. označ.")> _
    Public _
    Property SkutocnaPotrebaOznacene As Decimal
        Get
            Return _skutocnaPotrebaOznacene
        End Get
        Set(value As Decimal)
            SetPropertyValue("SkutocnaPotrebaOznacene", _skutocnaPotrebaOznacene, value)
        End Set
    End Property
    ''' <summary>
    ''' Oid of the stock card the row describes; `Guid.Empty` means no card, and every
    ''' card-dependent step is then skipped.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "KartaOid", "Karta Oid")> _
    Public _
    Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue("KartaOid", _kartaOid, value)
        End Set
    End Property
    ''' <summary>
    ''' Resolves the card in the unit of work for the row's own period year, not in `Uow`, so a row
    ''' of another year reads that year's card. Each read repeats the `UowObdobieRok` check and the
    ''' lookup.
    ''' </summary>
    Public ReadOnly Property Karta As tKarta
        Get
            If KartaOid = Guid.Empty Then
                Return Nothing
            Else
                Return UowObdobieRok.FindObjectByOid(Of tKarta)(KartaOid, False)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Filled from the card's catalogue on each save; also returned as `LogString`.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "KartaCislo", "Číslo karty")> _
    Public _
    Property KartaCislo As String
        Get
            Return _kartaCislo
        End Get
        Set(value As String)
            SetPropertyValue("KartaCislo", _kartaCislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Filled from the catalogue name cut to its first 100 characters on each save.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "KartaNazov", "Názov karty")> _
    Public _
    Property KartaNazov As String
        Get
            Return _kartaNazov
        End Get
        Set(value As String)
            SetPropertyValue("KartaNazov", _kartaNazov, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "SkladCislo", "Sklad")> _
    Public _
    Property SkladCislo As String
        Get
            Return _skladCislo
        End Get
        Set(value As String)
            SetPropertyValue("SkladCislo", _skladCislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Stock for the current period, read by `AktualizujStavy` from the card's matching `StavNN`
    ''' member; it is subtracted in both need formulas.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "AktualnyStav", "Akt. Stav")> _
    Public _
    Property AktualnyStav As Decimal
        Get
            Return _aktualnyStav
        End Get
        Set(value As Decimal)
            SetPropertyValue("AktualnyStav", _aktualnyStav, value)
        End Set
    End Property
    ''' <summary>
    ''' Quantity in production; subtracted with `AktualnyStav` in the product formula and added to
    ''' the stock available to a semi-finished row.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VoVyrobe", "Vo výrobe")> _
    Public _
    Property VoVyrobe As Decimal
        Get
            Return _voVyrobe
        End Get
        Set(value As Decimal)
            SetPropertyValue("VoVyrobe", _voVyrobe, value)
        End Set
    End Property
    ''' <summary>
    ''' Copied from the card by `AktualizujStavy`; not part of either need formula.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <GroupField(STR_Karta)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Rezervovane", "Rezervované")> _
    Public _
    Property Rezervovane As Decimal
        Get
            Return _rezervovane
        End Get
        Set(value As Decimal)
            SetPropertyValue("Rezervovane", _rezervovane, value)
        End Set
    End Property
    ''' <summary>
    ''' Gives the previous period as a month label. A shifted value of 13 or 14 wraps to 1 or 2. A
    ''' value from 10 to 12 is used as is, and 1 to 9 is prefixed with "0". 0 or less falls back to
    ''' 12, so period 1 gives 12.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie -1 = 14, 02, iif(AktualneObdobie -1 = 13, 01, iif(AktualneObdobie -1 <= 12 and AktualneObdobie -1 >= 10, AktualneObdobie -1, iif(AktualneObdobie -1 > 0, Concat(0, AktualneObdobie -1), 12))))")> _
    <ShowInGrid(InGrid.Never)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Nazov_obdobieMinus1", "Nazov_obdobieMinus1")> _
    <GroupField(STR_Pomocne)> _
    Public _
    ReadOnly Property Nazov_obdobieMinus1 As String
        Get
            Return EvaluateAlias("Nazov_obdobieMinus1")
        End Get
    End Property
    ''' <summary>
    ''' Month label of the current period; for `AktualneObdobie` = 5 it yields "05", which
    ''' `AktualizujStavy` turns into the member name "Stav05".
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +0 = 14, 02, iif(AktualneObdobie +0 = 13, 01, iif(AktualneObdobie +0 <= 12 and AktualneObdobie +0 >= 10, AktualneObdobie +0, iif(AktualneObdobie +0 > 0, Concat(0, AktualneObdobie +0), 12))))")> _
    <ShowInGrid(InGrid.Never)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Nazov_obdobiePlus0", "Nazov_obdobiePlus0")> _
    <GroupField(STR_Pomocne)> _
    Public _
    ReadOnly Property Nazov_obdobiePlus0 As String
        Get
            Return EvaluateAlias("Nazov_obdobiePlus0")
        End Get
    End Property
    ''' <summary>
    ''' Month label of the next period; for period 12 the shift gives 13, which wraps to 1.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +1 = 14, 02, iif(AktualneObdobie +1 = 13, 01, iif(AktualneObdobie +1 <= 12 and AktualneObdobie +1 >= 10, AktualneObdobie +1, iif(AktualneObdobie +1 > 0, Concat(0, AktualneObdobie +1), 12))))")> _
    <ShowInGrid(InGrid.Never)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Nazov_obdobiePlus1", "Nazov_obdobiePlus1")> _
    <GroupField(STR_Pomocne)> _
    Public _
    ReadOnly Property Nazov_obdobiePlus1 As String
        Get
            Return EvaluateAlias("Nazov_obdobiePlus1")
        End Get
    End Property
    ''' <summary>
    ''' Month label two periods ahead; for period 12 the shift gives 14, which wraps to 2.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +2 = 14, 02, iif(AktualneObdobie +2 = 13, 01, iif(AktualneObdobie +2 <= 12 and AktualneObdobie +2 >= 10, AktualneObdobie +2, iif(AktualneObdobie +2 > 0, Concat(0, AktualneObdobie +2), 12))))")> _
    <ShowInGrid(InGrid.Never)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Nazov_obdobiePlus2", "Nazov_obdobiePlus2")> _
    <GroupField(STR_Pomocne)> _
    Public _
    ReadOnly Property Nazov_obdobiePlus2 As String
        Get
            Return EvaluateAlias("Nazov_obdobiePlus2")
        End Get
    End Property
    ''' <summary>
    ''' Picks the plan slot of the previous period. For period 1 the shift gives 0, which matches no
    ''' branch and falls to `Plan12`; any shifted value above 14 also ends at `Plan12`.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie -1 = 14, Plan02, iif(AktualneObdobie -1 = 13, Plan01, iif(AktualneObdobie -1 = 12, Plan12, iif(AktualneObdobie -1 = 11, Plan11, iif(AktualneObdobie -1 = 10, Plan10, iif(AktualneObdobie -1 = 09, Plan09, iif(AktualneObdobie -1 = 08, Plan08, iif(AktualneObdobie -1 = 07, Plan07, iif(AktualneObdobie -1 = 06, Plan06, iif(AktualneObdobie -1 = 05, Plan05, iif(AktualneObdobie -1 = 04, Plan04, iif(AktualneObdobie -1 = 03, Plan03, iif(AktualneObdobie -1 = 02, Plan02, iif(AktualneObdobie -1 = 01, Plan01, Plan12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan_obdobieMinus1", "Plan_obdobieMinus1")> _
    Public _
    ReadOnly Property Plan_obdobieMinus1 As Decimal
        Get
            Return EvaluateAlias("Plan_obdobieMinus1")
        End Get
    End Property
    ''' <summary>
    ''' Current period's plan slot, the base of the product need unless `ZostavajuciPlan` overrides
    ''' it.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +0 = 14, Plan02, iif(AktualneObdobie +0 = 13, Plan01, iif(AktualneObdobie +0 = 12, Plan12, iif(AktualneObdobie +0 = 11, Plan11, iif(AktualneObdobie +0 = 10, Plan10, iif(AktualneObdobie +0 = 09, Plan09, iif(AktualneObdobie +0 = 08, Plan08, iif(AktualneObdobie +0 = 07, Plan07, iif(AktualneObdobie +0 = 06, Plan06, iif(AktualneObdobie +0 = 05, Plan05, iif(AktualneObdobie +0 = 04, Plan04, iif(AktualneObdobie +0 = 03, Plan03, iif(AktualneObdobie +0 = 02, Plan02, iif(AktualneObdobie +0 = 01, Plan01, Plan12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan_obdobiePlus0", "Plan_obdobiePlus0")> _
    Public _
    ReadOnly Property Plan_obdobiePlus0 As Decimal
        Get
            Return EvaluateAlias("Plan_obdobiePlus0")
        End Get
    End Property
    ''' <summary>
    ''' Next period's plan slot; for period 12 the shifted 13 selects `Plan01`.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +1 = 14, Plan02, iif(AktualneObdobie +1 = 13, Plan01, iif(AktualneObdobie +1 = 12, Plan12, iif(AktualneObdobie +1 = 11, Plan11, iif(AktualneObdobie +1 = 10, Plan10, iif(AktualneObdobie +1 = 09, Plan09, iif(AktualneObdobie +1 = 08, Plan08, iif(AktualneObdobie +1 = 07, Plan07, iif(AktualneObdobie +1 = 06, Plan06, iif(AktualneObdobie +1 = 05, Plan05, iif(AktualneObdobie +1 = 04, Plan04, iif(AktualneObdobie +1 = 03, Plan03, iif(AktualneObdobie +1 = 02, Plan02, iif(AktualneObdobie +1 = 01, Plan01, Plan12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan_obdobiePlus1", "Plan_obdobiePlus1")> _
    Public _
    ReadOnly Property Plan_obdobiePlus1 As Decimal
        Get
            Return EvaluateAlias("Plan_obdobiePlus1")
        End Get
    End Property
    ''' <summary>
    ''' Plan slot two periods ahead; for period 11 the shifted 13 selects `Plan01`, and for period
    ''' 12 the shifted 14 selects `Plan02`.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +2 = 14, Plan02, iif(AktualneObdobie +2 = 13, Plan01, iif(AktualneObdobie +2 = 12, Plan12, iif(AktualneObdobie +2 = 11, Plan11, iif(AktualneObdobie +2 = 10, Plan10, iif(AktualneObdobie +2 = 09, Plan09, iif(AktualneObdobie +2 = 08, Plan08, iif(AktualneObdobie +2 = 07, Plan07, iif(AktualneObdobie +2 = 06, Plan06, iif(AktualneObdobie +2 = 05, Plan05, iif(AktualneObdobie +2 = 04, Plan04, iif(AktualneObdobie +2 = 03, Plan03, iif(AktualneObdobie +2 = 02, Plan02, iif(AktualneObdobie +2 = 01, Plan01, Plan12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan_obdobiePlus2", "Plan_obdobiePlus2")> _
    Public _
    ReadOnly Property Plan_obdobiePlus2 As Decimal
        Get
            Return EvaluateAlias("Plan_obdobiePlus2")
        End Get
    End Property
    ''' <summary>
    ''' Previous period's VE slot, chosen by the same wrap rule as `Plan_obdobieMinus1`.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie -1 = 14, VE02, iif(AktualneObdobie -1 = 13, VE01, iif(AktualneObdobie -1 = 12, VE12, iif(AktualneObdobie -1 = 11, VE11, iif(AktualneObdobie -1 = 10, VE10, iif(AktualneObdobie -1 = 09, VE09, iif(AktualneObdobie -1 = 08, VE08, iif(AktualneObdobie -1 = 07, VE07, iif(AktualneObdobie -1 = 06, VE06, iif(AktualneObdobie -1 = 05, VE05, iif(AktualneObdobie -1 = 04, VE04, iif(AktualneObdobie -1 = 03, VE03, iif(AktualneObdobie -1 = 02, VE02, iif(AktualneObdobie -1 = 01, VE01, VE12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE_obdobieMinus1", "VE_obdobieMinus1")> _
    Public _
    ReadOnly Property VE_obdobieMinus1 As Decimal
        Get
            Return EvaluateAlias("VE_obdobieMinus1")
        End Get
    End Property
    ''' <summary>
    ''' Current period's VE slot, chosen by the same wrap rule as `Plan_obdobiePlus0`.
    ''' </summary>
    <PersistentAlias("iif(AktualneObdobie +0 = 14, VE02, iif(AktualneObdobie +0 = 13, VE01, iif(AktualneObdobie +0 = 12, VE12, iif(AktualneObdobie +0 = 11, VE11, iif(AktualneObdobie +0 = 10, VE10, iif(AktualneObdobie +0 = 09, VE09, iif(AktualneObdobie +0 = 08, VE08, iif(AktualneObdobie +0 = 07, VE07, iif(AktualneObdobie +0 = 06, VE06, iif(AktualneObdobie +0 = 05, VE05, iif(AktualneObdobie +0 = 04, VE04, iif(AktualneObdobie +0 = 03, VE03, iif(AktualneObdobie +0 = 02, VE02, iif(AktualneObdobie +0 = 01, VE01, VE12))))))))))))))")> _
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE_obdobiePlus0", "VE_obdobiePlus0")> _
    Public _
    ReadOnly Property VE_obdobiePlus0 As Decimal
        Get
            Return EvaluateAlias("VE_obdobiePlus0")
        End Get
    End Property
    ''' <summary>
    ''' Twelve month slots of the plan, read only through the `Plan_obdobie` aliases in the need
    ''' formulas; `Plan01` is month 1.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan01", "Plán 01")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan01 As Decimal
        Get
            Return _plan01
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan01", _plan01, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan02", "Plán 02")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan02 As Decimal
        Get
            Return _plan02
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan02", _plan02, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan03", "Plán 03")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan03 As Decimal
        Get
            Return _plan03
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan03", _plan03, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan04", "Plán 04")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan04 As Decimal
        Get
            Return _plan04
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan04", _plan04, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan05", "Plán 05")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan05 As Decimal
        Get
            Return _plan05
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan05", _plan05, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan06", "Plán 06")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan06 As Decimal
        Get
            Return _plan06
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan06", _plan06, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan07", "Plán 07")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan07 As Decimal
        Get
            Return _plan07
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan07", _plan07, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan08", "Plán 08")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan08 As Decimal
        Get
            Return _plan08
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan08", _plan08, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan09", "Plán 09")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan09 As Decimal
        Get
            Return _plan09
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan09", _plan09, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan10", "Plán 10")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan10 As Decimal
        Get
            Return _plan10
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan10", _plan10, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan11", "Plán 11")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan11 As Decimal
        Get
            Return _plan11
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan11", _plan11, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "Plan12", "Plán 12")> _
    <GroupField(STR_Plan)> _
    Public _
    Property Plan12 As Decimal
        Get
            Return _plan12
        End Get
        Set(value As Decimal)
            SetPropertyValue("Plan12", _plan12, value)
        End Set
    End Property
    ''' <summary>
    ''' Twelve VE slots; `ZapisVsetkyVE` overwrites all of them from the card's matching members.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE01", "VE 01")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE01 As Decimal
        Get
            Return _ve01
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE01", _ve01, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE02", "VE 02")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE02 As Decimal
        Get
            Return _ve02
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE02", _ve02, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE03", "VE 03")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE03 As Decimal
        Get
            Return _ve03
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE03", _ve03, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE04", "VE 04")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE04 As Decimal
        Get
            Return _ve04
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE04", _ve04, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE05", "VE 05")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE05 As Decimal
        Get
            Return _ve05
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE05", _ve05, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE06", "VE 06")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE06 As Decimal
        Get
            Return _ve06
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE06", _ve06, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE07", "VE 07")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE07 As Decimal
        Get
            Return _ve07
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE07", _ve07, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE08", "VE 08")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE08 As Decimal
        Get
            Return _ve08
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE08", _ve08, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE09", "VE 09")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE09 As Decimal
        Get
            Return _ve09
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE09", _ve09, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE10", "VE 10")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE10 As Decimal
        Get
            Return _ve10
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE10", _ve10, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE11", "VE 11")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE11 As Decimal
        Get
            Return _ve11
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE11", _ve11, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Default)> _
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "VE12", "VE 12")> _
    <GroupField(STR_VE)> _
    Public _
    Property VE12 As Decimal
        Get
            Return _ve12
        End Get
        Set(value As Decimal)
            SetPropertyValue("VE12", _ve12, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns the unit of work holding the card data for the row's period and caches it in
    ''' `_uowObdobieRok`. The cache is rebuilt only when the row's year or period no longer matches
    ''' it.
    ''' </summary>
    Public ReadOnly Property UowObdobieRok As UnitOfWorkEcoSun
        Get
            ' On a calendar year the year number alone identifies the data, so the cache is
            ' compared with `AktualneObdobieRok`.
            If Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If _uowObdobieRok Is Nothing OrElse CInt(_uowObdobieRok.AplikaciaDataEcoSun.Rok) <> AktualneObdobieRok Then
                    ' Reuses the row's own unit of work when it already belongs to that year, so
                    ' no second one is created.
                    If CInt(Uow.AplikaciaDataEcoSun.Rok) = AktualneObdobieRok Then
                        _uowObdobieRok = Uow
                    Else
                        _uowObdobieRok = DajUowPreRok(AktualneObdobieRok)
                    End If
                End If
                Return _uowObdobieRok
            Else
                ' On a non-calendar year a month is needed to find the right year. Without a valid
                ' year and a period 1 to 12, the row's own unit of work is returned and nothing is
                ' cached.
                If AktualneObdobieRok >= 1 AndAlso AktualneObdobie >= 1 AndAlso
                   AktualneObdobie <= 12 Then
                    ' First day of the period's month; for year 2024 and period 3 this is 1 March
                    ' 2024, and the cached unit of work is kept while its year contains that date.
                    Dim datum As New Date(AktualneObdobieRok, AktualneObdobie, 1)
                    If _uowObdobieRok Is Nothing OrElse
                       Not _uowObdobieRok.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(datum) Then
                        _uowObdobieRok = DajUowPreDatum(datum)
                    End If
                    Return _uowObdobieRok
                Else
                    Return Uow
                End If
            End If
        End Get
    End Property
    <GroupField("Príznaky")> _
    <ShowInGrid(InGrid.Default)> _
    <Size(1), Indexed>
    <DXDisplayName(GetType(tRallevikPlanVyroby), "EcoSunDataRes", "OznacX", "Označ X")> _
    Public _
    Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return KartaCislo
        End Get
    End Property
#Region "Collection"
    <ServerCollectionTyp(GetType(tVyrobnyPrikazPol))> _
    Public _
    ReadOnly Property PolozkyVP As XPServerCollectionSourceSun
        Get
            ' Production order items of this card, filtered by `SkladKarta.Oid`. The query runs in
            ' `Uow`, not in `UowObdobieRok`.
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0}.{1} = ?", _
                                                    "SkladKarta", "Oid"), KartaOid)
            Return New XPServerCollectionSourceSun(Uow, GetType(tVyrobnyPrikazPol), crit, False)
        End Get
    End Property
    <ServerCollectionTyp(GetType(tVyrobnyPrikazPol))> _
    Public _
    ReadOnly Property PolozkyZaradenychVP As XPServerCollectionSourceSun
        Get
            ' As `PolozkyVP`, but only items whose production order has `Zaradeny` set.
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0}.{1} = ? and {2}.{3}", _
                                                    "SkladKarta", "Oid", "VyrobnyPrikaz", "Zaradeny"), KartaOid, True)
            Return New XPServerCollectionSourceSun(Uow, GetType(tVyrobnyPrikazPol), crit, False)
        End Get
    End Property
    <ServerCollectionTyp(GetType(tPolOPF))> _
    Public _
    ReadOnly Property ObjednavkyVystavene As XPServerCollectionSourceSun
        Get
            Dim s1 As String = String.Format("{0}.{1}", "SkladKarta", "Oid")
            Dim s2 As String = String.Format("{0}.{1}", "DokladOVPFD", "Tpoh")
            Dim s3 As String = String.Format("{0}.{1}", "DokladOVPFD", "OBJ")
            ' Order items of this card whose `DokladOVPFD` document has movement type 450 and
            ' `OBJ` set.
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2} = ?", s1, s2, s3), KartaOid, 450, True)
            Return New XPServerCollectionSourceSun(Uow, GetType(tPolOPF), crit, False)
        End Get
    End Property
    <ServerCollectionTyp(GetType(tPolOPF))> _
    Public _
    ReadOnly Property ObjednavkyDosle As XPServerCollectionSourceSun
        Get
            Dim s1 As String = String.Format("{0}.{1}", "SkladKarta", "Oid")
            Dim s2 As String = String.Format("{0}.{1}", "DokladODPFV", "Tpoh")
            Dim s3 As String = String.Format("{0}.{1}", "DokladODPFV", "OBJ")
            ' Order items of this card whose `DokladODPFV` document has movement type 400 and
            ' `OBJ` set.
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2} = ?", s1, s2, s3), KartaOid, 400, True)
            Return New XPServerCollectionSourceSun(Uow, GetType(tPolOPF), crit, False)
        End Get
    End Property
    ''' <summary>
    ''' Children pointing to this row through `Vyrobok`. Being `Aggregated`, they are deleted
    ''' together with their product row.
    ''' </summary>
    <Aggregated, Association("Vyrobok-polotovar", GetType(tRallevikPlanVyroby))>
    Public _
    Overridable ReadOnly Property Polotovary As XPCollectionSun
        Get
            Return CType(GetCollection("Polotovary"), XPCollectionSun)
        End Get
    End Property
    Public _
    ReadOnly Property PolotovaryPodlaPriority As XPCollectionSun(Of tRallevikPlanVyroby)
        Get
            ' `Nothing` while the object is being loaded, so no query runs during materialisation.
            If IsLoading Then Return Nothing
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?",
                                                    "PrioritaDec", "Charakter"), PrioritaDec, eCharakter.Polotovar)
            ' Every semi-finished row with this row's priority, not just this row's children.
            ' `InTransaction` evaluation also counts objects changed or created in the unit of
            ' work but not yet committed.
            Return New XPCollectionSun(Of tRallevikPlanVyroby)(PersistentCriteriaEvaluationBehavior.InTransaction, Uow, crit)
        End Get
    End Property
    Public _
    ReadOnly Property ZaznamySRovnakouPrioritou(Optional ByVal pPriorita As Decimal = Nothing) As XPCollectionSun(Of tRallevikPlanVyroby)
        Get
            ' `Nothing` while the object is being loaded.
            If IsLoading Then Return Nothing
            Dim prio As Decimal = pPriorita
            ' The optional parameter defaults to `Nothing`, which for `Decimal` is 0, so passing 0
            ' also means "use this row's `PrioritaDec`".
            If prio = Nothing Then prio = PrioritaDec
            Dim crit As CriteriaOperator = _
               CriteriaOperator.Parse(String.Format("{0} = ?", _
                                                    "PrioritaDec"), prio)
            Return New XPCollectionSun(Of tRallevikPlanVyroby)(Uow, crit)
        End Get
    End Property


#End Region
#End Region
#Region "Field"
    ''' <summary>
    ''' Backing fields written only through `SetPropertyValue`, so every change reaches `OnChanged`.
    ''' </summary>
    Private _charakter As eCharakter
    Private _aktualneObdobie As Integer
    Private _aktualneObdobieRok As Integer
    Private _nebrat As Boolean
    Private _prioritaDec As Decimal
    Private _skutocnaPotreba As Decimal
    Private _dynamickaPotreba As Decimal
    Private _datumPoslednejAktualizacie As Date
    Private _zostavajuciPlan As Decimal
    Private _kusyKomp As Decimal
    Private _vyrobok As tRallevikPlanVyroby
    Private _oznacene As Boolean
    Private _prioritaDecOznacene As Decimal
    Private _dynamickaPotrebaOznacene As Decimal
    Private _skutocnaPotrebaOznacene As Decimal

    Private _kartaOid As Guid
    Private _kartaCislo As String
    Private _kartaNazov As String
    Private _skladCislo As String
    Private _aktualnyStav As Decimal
    Private _voVyrobe As Decimal
    Private _rezervovane As Decimal
    Private _plan01 As Decimal
    Private _plan02 As Decimal
    Private _plan03 As Decimal
    Private _plan04 As Decimal
    Private _plan05 As Decimal
    Private _plan06 As Decimal
    Private _plan07 As Decimal
    Private _plan08 As Decimal
    Private _plan09 As Decimal
    Private _plan10 As Decimal
    Private _plan11 As Decimal
    Private _plan12 As Decimal
    Private _ve01 As Decimal
    Private _ve02 As Decimal
    Private _ve03 As Decimal
    Private _ve04 As Decimal
    Private _ve05 As Decimal
    Private _ve06 As Decimal
    Private _ve07 As Decimal
    Private _ve08 As Decimal
    Private _ve09 As Decimal
    Private _ve10 As Decimal
    Private _ve11 As Decimal
    Private _ve12 As Decimal
    ''' <summary>
    ''' Cache for `UowObdobieRok`; marked `NonPersistent` so it is not stored with the row.
    ''' </summary>
    <NonPersistent> _
    Private _uowObdobieRok As UnitOfWorkEcoSun
    Private _oznacX As String
#End Region
#Region "Method"
    ''' <summary>
    ''' The session must be a `UnitOfWorkEcoSun`, since `CType` fails on any other session type. The
    ''' row's validator is registered and attached here.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        Dim Valid = ValidatorGlobal.PridajValidator(New tRallevikPlanVyrobyValidator)
        InitValidator(Valid)
    End Sub
    ''' <summary>
    ''' Returns `Uow` when its year text equals the requested year, e.g. `Rok` "2024" for `rok`
    ''' 2024. Otherwise it creates a unit of work for that year through `VytvorUOWPodlaRoka`.
    ''' </summary>
    Private Function DajUowPreRok(ByVal rok As Integer) As UnitOfWorkEcoSun
        If Uow.AplikaciaDataEcoSun.Rok = rok.ToString Then
            Return Uow
        End If
        Return _
           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaDataEcoSun, rok, _
                                                  eAplikaciaTyp.Sklad, "1")
    End Function
    ''' <summary>
    ''' Looks up the application year whose range contains the date. It stays on `Uow` when no such
    ''' year exists or when it is the current one.
    ''' </summary>
    Private Function DajUowPreDatum(ByVal datum As Date) As UnitOfWorkEcoSun
        Dim rok As AppRok = Uow.AplikaciaDataEcoSun.ROTDict.RokPreDatum(datum)
        If rok Is Nothing OrElse
           rok.Rok = Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok Then
            Return Uow
        Else
            Return _
               DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaDataEcoSun, rok.Rok, _
                                                      eAplikaciaTyp.Sklad, "1")
        End If
    End Function
    ''' <summary>
    ''' Copies the card's catalogue number, name and warehouse number. Called on every save, so
    ''' these texts follow later card changes; it does nothing without a card.
    ''' </summary>
    Private Sub NastavZakladneUdajeKarty()
        If Karta IsNot Nothing Then
            KartaCislo = Karta.Katalog.Cislo
            KartaNazov = Left(Karta.Katalog.Nazov, 100)
            SkladCislo = Karta.Sklad.Cislo
        End If
    End Sub
    ''' <summary>
    ''' Adds a child row for each semi-finished component of the card that has no row yet. When such
    ''' a child is saved, its own `OnSaving` runs this again for its own card.
    ''' </summary>
    Public Sub DoplnPolotovary()
        If Karta IsNot Nothing Then
            For Each polotovar As tKomponentar In NajdiPolotovaryKarty()
                ' A component counts as present when a `Polotovar` row for its card with this
                ' priority exists. A child gets `Charakter` only in its own `OnSaving`, so rows
                ' added before that save don't match this check.
                If PolotovaryPodlaPriority.Any(Function(p) p.KartaOid = polotovar.Komponent.Oid AndAlso
                                                            p.PrioritaDec = Me.PrioritaDec) Then
                    Continue For
                Else
                    Dim o As New tRallevikPlanVyroby(Uow)
                    ' The parent link is set before the copied values, and `KartaOid` is set after
                    ' them. While `Nebrat` and `PrioritaDec` are copied, the child has no card, so
                    ' its `OnChanged` doesn't push them back to this row.
                    o.Vyrobok = Me
                    o.AktualneObdobie = Me.AktualneObdobie
                    o.AktualneObdobieRok = Me.AktualneObdobieRok
                    o.Nebrat = Me.Nebrat
                    o.PrioritaDec = Me.PrioritaDec
                    o.KusyKomp = polotovar.Mnozstvo
                    o.KartaOid = polotovar.Komponent.Oid
                    o.Oznacene = Me.Oznacene
                    ' By now the child has a card, so copying the marking flags also writes them
                    ' back to this row. The values written back are this row's own.
                    o.PrioritaDecOznacene = Me.PrioritaDecOznacene
                End If
            Next polotovar
        End If
    End Sub
    ''' <summary>
    ''' Keeps only components whose warehouse is flagged as a semi-finished warehouse; the caller
    ''' must make sure `Karta` is not `Nothing`.
    ''' </summary>
    Private Function NajdiPolotovaryKarty() As List(Of tKomponentar)
        Dim kdp As XPCollectionSun(Of tKomponentar) = Karta.Komponenty
        Return kdp.Where(Function(k) k.Komponent.Sklad.SkladPolotovarov).ToList
    End Function
    ''' <summary>
    ''' Refreshes stock, reservations and the VE slots from the card for the current period. For
    ''' period 5 the stock is read from the card's member "Stav05".
    ''' </summary>
    Public Sub AktualizujStavy()
        If Karta IsNot Nothing Then
            AktualnyStav = CDec(Karta.GetMemberValue(String.Format("Stav{0}", Nazov_obdobiePlus0)))
            Rezervovane = Karta.Rezervovane
            ZapisVsetkyVE()
        End If
    End Sub
    ''' <summary>
    ''' Overwrites all twelve VE slots with the card's values; does nothing without a card.
    ''' </summary>
    Public Sub ZapisVsetkyVE()
        If Karta IsNot Nothing Then
            VE01 = Karta.VE01
            VE02 = Karta.VE02
            VE03 = Karta.VE03
            VE04 = Karta.VE04
            VE05 = Karta.VE05
            VE06 = Karta.VE06
            VE07 = Karta.VE07
            VE08 = Karta.VE08
            VE09 = Karta.VE09
            VE10 = Karta.VE10
            VE11 = Karta.VE11
            VE12 = Karta.VE12
        End If
    End Sub
    ''' <summary>
    ''' Computes the need of one row. With `oznacene` = `True` it reads and writes the marked
    ''' fields, otherwise the plain ones. In marked mode an unmarked row is left untouched.
    ''' </summary>
    Private Sub PrepocitajPotrebu(ByVal oznacene As Boolean)
        If oznacene AndAlso Not Me.Oznacene Then Exit Sub
        If Charakter = eCharakter.Vyrobok Then
            ' Product need = plan of the current period (or `ZostavajuciPlan` when non-zero) + the
            ' next two plans − stock − in production. With 40 remaining, plans 50 and 30, stock 20
            ' and 10 in production: 40+50+30−20−10 = 90.
            Dim plan As Decimal = Plan_obdobiePlus0
            If ZostavajuciPlan <> 0 Then
                plan = ZostavajuciPlan
            End If
            If oznacene Then
                SkutocnaPotrebaOznacene =
                   plan + Plan_obdobiePlus1 + Plan_obdobiePlus2 - AktualnyStav - VoVyrobe
                DynamickaPotrebaOznacene = SkutocnaPotrebaOznacene
            Else
                SkutocnaPotreba =
                   plan + Plan_obdobiePlus1 + Plan_obdobiePlus2 - AktualnyStav - VoVyrobe
                DynamickaPotreba =
                   If(Nebrat, 0, SkutocnaPotreba)
            End If
        ElseIf Charakter = eCharakter.Polotovar Then
            ' Gross requirement of the component: the parent's need times quantity per unit. A
            ' parent need of 90 with `KusyKomp` 2 gives 180.
            Dim poz As Decimal =
               (If(oznacene, Vyrobok.SkutocnaPotrebaOznacene, Vyrobok.SkutocnaPotreba)) * _
               KusyKomp
            ' Stock available to this component: current stock plus quantity in production.
            Dim vstup As Decimal = AktualnyStav + VoVyrobe
            ' Demand already claimed on the same card by rows with a smaller priority value, each
            ' as its parent's need times its `KusyKomp`. Plain mode skips `Nebrat` rows and marked
            ' mode takes only marked rows. The ordering does not change the sum.
            Dim vystup As Decimal =
               If(oznacene, _
                  (From p In (New XPQuery(Of tRallevikPlanVyroby)(Uow))
                   Where p.Oznacene AndAlso
                         p.KartaOid = Me.KartaOid AndAlso
                         p.PrioritaDecOznacene < Me.PrioritaDecOznacene
                   Order By p.PrioritaDecOznacene Descending
                   Select p.Vyrobok.SkutocnaPotrebaOznacene * p.KusyKomp).Sum, _
                  (From p In (New XPQuery(Of tRallevikPlanVyroby)(Uow))
                   Where Not p.Nebrat AndAlso
                         p.KartaOid = Me.KartaOid AndAlso
                         p.PrioritaDec < Me.PrioritaDec
                   Order By p.PrioritaDec Descending
                   Select p.Vyrobok.SkutocnaPotreba * p.KusyKomp).Sum)
            ' Stock of 50, 20 in production and 40 claimed earlier leave 30, so the requirement of
            ' 180 drops to 150. If earlier rows claim 100, the remainder −30 is clamped to 0 and
            ' the requirement stays 180.
            vstup = vstup - vystup
            If vstup < 0 Then
                vstup = 0
            Else
                ' Both branches subtract the same way, so stock larger than the requirement yields
                ' a negative need. For example, 180 − 200 gives −20.
                If vstup > poz Then
                    poz = poz - vstup
                Else
                    poz = poz - vstup
                End If
            End If
            ' Marked mode stores the need in both marked fields; plain mode zeroes only the
            ' dynamic value when `Nebrat` is set.
            If oznacene Then
                SkutocnaPotrebaOznacene = poz
                DynamickaPotrebaOznacene = SkutocnaPotrebaOznacene
            Else
                SkutocnaPotreba = poz
                DynamickaPotreba =
                   If(Nebrat, 0, SkutocnaPotreba)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps `Nebrat`, `PrioritaDec`, `Oznacene` and `PrioritaDecOznacene` equal across a product
    ''' and its semi-finished rows. It pushes each change up to the parent and, on a product, down
    ''' to every child.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String,
                                      ByVal oldValue As Object,
                                      ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' When application logic is switched off, the property changes without any spreading.
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' A child's change reaches its parent. The parent's handler then pushes the value to every
        ' child, so all siblings get it. Rows without a card do not spread anything.
        If propertyName = "Nebrat" Then
            If Karta IsNot Nothing Then
                If Vyrobok IsNot Nothing Then Vyrobok.Nebrat = Nebrat
                If Charakter = eCharakter.Vyrobok Then
                    For Each polotovar As tRallevikPlanVyroby In Polotovary
                        polotovar.Nebrat = Nebrat
                    Next polotovar
                End If
            End If
        End If
        If propertyName = "PrioritaDec" Then
            If Karta IsNot Nothing Then
                ' The new priority is read once, so the parent and every child receive the same
                ' value.
                Dim prio As Decimal = PrioritaDec
                If Vyrobok IsNot Nothing Then Vyrobok.PrioritaDec = prio
                If Charakter = eCharakter.Vyrobok Then
                    For Each polotovar As tRallevikPlanVyroby In Polotovary
                        polotovar.PrioritaDec = prio
                    Next polotovar
                End If
            End If
        End If
        ' The marking flag spreads the same way, so a product and its components are marked or
        ' unmarked together.
        If propertyName = "Oznacene" Then
            If Karta IsNot Nothing Then
                If Vyrobok IsNot Nothing Then Vyrobok.Oznacene = Oznacene
                If Charakter = eCharakter.Vyrobok Then
                    For Each polotovar As tRallevikPlanVyroby In Polotovary
                        polotovar.Oznacene = Oznacene
                    Next polotovar
                End If
            End If
        End If
        ' The marked-mode priority spreads like `PrioritaDec`.
        If propertyName = "PrioritaDecOznacene" Then
            If Karta IsNot Nothing Then
                Dim prio As Decimal = PrioritaDecOznacene
                If Vyrobok IsNot Nothing Then Vyrobok.PrioritaDecOznacene = prio
                If Charakter = eCharakter.Vyrobok Then
                    For Each polotovar As tRallevikPlanVyroby In Polotovary
                        polotovar.PrioritaDecOznacene = prio
                    Next polotovar
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every save unless application logic is switched off. It classifies the row,
    ''' refreshes the card texts and then adds any missing semi-finished children.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

        If AplikacnaLogikaVypnuta Then Exit Sub

        ' An unclassified row becomes a product when the card's warehouse holds finished goods,
        ' otherwise a semi-finished row when it holds semi-finished goods. With neither flag it
        ' stays `Neurcene`.
        If Charakter = 0 AndAlso Karta IsNot Nothing Then
            If Karta.Sklad.SkladHotovychVyrobkov Then
                Charakter = eCharakter.Vyrobok
            ElseIf Karta.Sklad.SkladPolotovarov Then
                Charakter = eCharakter.Polotovar
            End If
        End If
        NastavZakladneUdajeKarty()

        ' Runs after classification for any `Charakter`, so semi-finished rows also get children
        ' for their own semi-finished components.
        DoplnPolotovary()
    End Sub
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' Deleting a semi-finished row deletes its product row too. Through the aggregated
        ' association, this removes the product's other semi-finished rows as well. The row must
        ' have a parent at this point.
        If IsDeleted AndAlso Charakter = eCharakter.Polotovar Then
            Vyrobok.Delete()
        End If
    End Sub
#End Region
End Class
