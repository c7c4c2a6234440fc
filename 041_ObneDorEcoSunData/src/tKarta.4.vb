' Holds part of the persisted stock card class: stored attributes, links to catalog, warehouse and
' FIFO record, the purchase and selling price fields required by IOasisCeny, and getters that
' build filtered collections on request. Most setters go through SetPropertyValue, so each change
' raises a notification under the name passed in. The Fifo setter instead keeps a two-way link
' with its tKartaFifo by hand. Katalog and Sklad are shared by several getters (Cenniky,
' SkladoveKarty, the markup values), which dereference them without a null check, so both must be
' set before those getters are read. PolozkyFS combines FilterPohybov with per-agenda read rights
' of the current user.
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Partial Public Class tKarta
    Inherits XpoEcoSunStav

    Implements IOasisCeny

    ' Rights (OpravnenieStlpca) the price columns are shown under.
    Friend Const VidietPredajneCeny As String = "VidietPredajneCeny"
    ''' <summary>
    ''' Purchase price columns require this combined right, while selling price columns require only
    ''' VidietPredajneCeny.
    ''' </summary>
    Friend Const VidietMarzuANDVidietPredajneCeny As String = "VidietMarzuANDVidietPredajneCeny"
#Region "atributy"

    ''' <summary>
    ''' NonPersistent, so the flag is held only in the backing field of this instance and is not
    ''' saved, although setting it still raises a change notification.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.MozneZapnut Or InGrid.SkrytyVGrid)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajCenaNieZlavy", "Príznak nepovolených zliav")>
    Public Property NajCenaNieZlavy() As Boolean
        Get
            Return Me._najCenaNieZlavy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NajCenaNieZlavy", Me._najCenaNieZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' cena podľa definovaného prednastaveného Cenníka
    ''' Cenník definovaný v prevádzkach (prevádzkarne) a je zvlášť pre Pokladničný doklad
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.ZobrazitV)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CennikovaKarta", "Cenníková cena")>
    Public ReadOnly Property PlatnaCenaCennikova() As Decimal
        Get
            ' In a Decimal property, Nothing becomes 0, so a card without a catalog reports a
            ' price-list price of zero instead of failing; DajPlatnuCenuCennikovu runs only when
            ' Katalog is set.
            If Katalog Is Nothing Then
                Return Nothing
            Else
                Return DajPlatnuCenuCennikovu()
            End If
        End Get
    End Property


#End Region

#Region "asociácie"

    ''' <summary>
    ''' As a PersistentAlias the expression can also be evaluated in database filters and sorts, not
    ''' only on a loaded object; the getter evaluates the same expression through EvaluateAlias.
    ''' </summary>
    <PersistentAlias("Komponenty.Count>0")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "MaKomponenty", "Komponenty")>
    Public ReadOnly Property MaKomponenty As Boolean
        Get
            Return EvaluateAlias("MaKomponenty")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes XPO treat the components as owned by this card, so deleting the card
    ''' deletes them as well.
    ''' </summary>
    <Aggregated>
    <Association("Karta-Komponent", GetType(tKomponentar))>
    Public ReadOnly Property Komponenty As XPCollectionSun(Of tKomponentar)
        Get
            Return GetCollection(Of tKomponentar)("Komponenty")
        End Get
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VyrobneCisla", "Výrobné čísla")>
    Public Overridable ReadOnly Property VyrobneCisla As XPCollectionSun
        Get
            ' A new collection is built on every read, filtered by the constant text "KartaOid =
            ' ?" with this card's Oid; InTransaction makes the filter also consider objects
            ' changed but not yet committed in the session. Callers that iterate several times
            ' should keep the returned reference.
            Dim kolekcia As New XPCollectionSun(PersistentCriteriaEvaluationBehavior.InTransaction, Session, GetType(tVyrobneCislo), CriteriaOperator.Parse(String.Format("{0} = ?", "KartaOid"), Oid))
            Return kolekcia
        End Get
    End Property

    Public Overridable ReadOnly Property VyrobneCislaSumar As XPCollectionSun
        Get
            ' Same pattern as VyrobneCisla but for tVyrobneCisloSumar, again a fresh collection
            ' for each read.
            Dim VyrobneCisla As New XPCollectionSun(PersistentCriteriaEvaluationBehavior.InTransaction, Session, GetType(tVyrobneCisloSumar), CriteriaOperator.Parse(String.Format("{0} = ?", "KartaOid"), Oid))
            Return VyrobneCisla
        End Get
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KartaSkupina", "Karta skupina")>
<HromadnaZmenaPovolena("Skupina", False)>
Public Property KartaSkupina() As tKartaSkupina
        Get
            Return Me._kartaSkupina
        End Get
        Set(ByVal value As tKartaSkupina)
            SetPropertyValue(Of tKartaSkupina)("KartaSkupina", Me._kartaSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed for lookups; Size(100) caps the stored text at 100 characters.
    ''' </summary>
    <Indexed()>
    <ShowInGrid(InGrid.ZobrazitV)>
    <Size(100)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "OznacVx", "Označ V")>
    Public Property OznacVx() As String
        Get
            Return Me._OznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacVx", Me._OznacVx, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed, so filtering cards by this validity value can use an index.
    ''' </summary>
    <Indexed>
<ShowInGrid(InGrid.ZobrazitV)>
<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostKarty", "Platnosť karty")>
<HromadnaZmenaPovolena("", False)>
Public Property PlatnostKarty As ePlatnostKarty
        Get
            Return Me._platnostKarty
        End Get
        Set(ByVal value As ePlatnostKarty)
            SetPropertyValue("PlatnostKarty", Me._platnostKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(1) limits the stored mark to a single character.
    ''' </summary>
    <Indexed()>
    <ShowInGrid(InGrid.ZobrazitV)>
    <Size(1)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "OznacX", "Označ X")>
    Public Property OznacX() As String
        Get
            Return Me._oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacX", Me._oznacX, value)
        End Set
    End Property

    ''' <summary>
    ''' Nová verzia metódy ocenovania FIFO
    ''' OnChange až neskôr - aby nebolo nutné premazávať data
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Fifo", "Fifo")>
    Public Property Fifo() As tKartaFifo
        Get
            Return _Fifo
        End Get
        Set(ByVal value As tKartaFifo)
            ' Assigning the same instance again does nothing, which avoids clearing and re-setting
            ' the back-reference.
            If Me._Fifo Is value Then Return
            ' The old value is captured before the field is overwritten, because it is needed to
            ' detach the previous FIFO record.
            Dim fifoOld = Me._Fifo
            Me._Fifo = value
            ' While the object is loading only the field is set: no back-reference is touched and
            ' no change notification is raised.
            If IsLoading Then Return
            ' CType throws if the unit of work's application data is not AplikaciaDataEcosun.
            Dim ap = CType(Uow.AplikaciaData, AplikaciaDataEcosun)
            ' With weighted-average valuation the field keeps the new value, but the link is not
            ' synchronized and OnChanged is not raised.
            If ap.Nastavenia.GlobalOasis.MetodaOcenovania = eMetodaOcenovania.Vážený_priemer Then Return
            ' The old record is cleared only if it still points to this card, so a record already
            ' moved to another card keeps its link.
            If Not fifoOld Is Nothing AndAlso fifoOld.Karta Is Me Then fifoOld.Karta = Nothing
            ' Completes the two-way link: the new FIFO record points back to this card.
            If Not Me._Fifo Is Nothing Then Me._Fifo.Karta = Me

            OnChanged(NameOf(Fifo))
        End Set
    End Property

    ''' <summary>
    ''' Plain decimal stock limit; the value is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "SpodnyLimit", "Spodný limit")>
<HromadnaZmenaPovolena("", False)>
Public Property SpodnyLimit() As Decimal
        Get
            Return Me._spodnyLimit
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SpodnyLimit", Me._spodnyLimit, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DoporucZasoba", "Doporučená zásoba")>
<HromadnaZmenaPovolena("", False)>
Public Property DoporucZasoba() As Decimal
        Get
            Return Me._doporucZasoba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DoporucZasoba", Me._doporucZasoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Unit of measure for orders, kept as a reference to a tMjPV object.
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "MjPreObjednavky", "MJ pre objednávky")>
    Public Property MjPreObjednavky() As tMjPV
        Get
            Return Me._mjPreObjednavky
        End Get
        Set(ByVal value As tMjPV)
            SetPropertyValue(Of tMjPV)("MjPreObjednavky", Me._mjPreObjednavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PoznamkaKarta", "Poznámka karty")>
<HromadnaZmenaPovolena("", False)>
Public Property PoznamkaKarta() As String
        Get
            Return Me._poznamkaKarta
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PoznamkaKarta", Me._poznamkaKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' When Katalog is null, the alias evaluates to null instead of throwing.
    ''' </summary>
    <PersistentAlias("Katalog.Poznamka")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "KatalogPoznamka", "Poznámka (katalóg)")>
    Public ReadOnly Property KatalogPoznamka() As String
        Get
            Return EvaluateAlias("KatalogPoznamka")
        End Get
    End Property

    ''' <summary>
    ''' Example: catalog number 100 and name Bolt give "100 - Bolt"; as an alias it can also be used
    ''' in database filters and sorting.
    ''' </summary>
    <PersistentAlias("Concat(Katalog.Cislo,' - ',Katalog.Nazov)")>
    <ShowInGrid(InGrid.ZobrazitV)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "KatalogCisloNazov", "Číslo+Názov")>
    Public ReadOnly Property KatalogCisloNazov() As String
        Get
            Return EvaluateAlias("KatalogCisloNazov")
        End Get
    End Property

    ''' <summary>
    ''' Several getters here (SkladoveKarty, Cenniky, AktualnaPrirazka1Neviazana, HodnotaPrirazky1)
    ''' use this reference without checking for Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog() As tKatalog
        Get
            Return Me._Katalog
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", Me._Katalog, value)
        End Set
    End Property

    ''' <summary>
    ''' Cenniky uses Sklad.Oid to restrict price lists by warehouse, so Sklad must be set before it
    ''' is read.
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad() As tSklad
        Get
            Return Me._sklad
        End Get
        Set(ByVal value As tSklad)
            SetPropertyValue(Of tSklad)("Sklad", Me._sklad, value)
        End Set
    End Property

    ''' <summary>
    ''' všetky tKarty s ktoré má tento katalóg v evidencií
    ''' </summary>
    Public ReadOnly Property SkladoveKarty As XPCollectionSun
        Get
            ' Delegates to the catalog and throws a NullReferenceException when Katalog is
            ' Nothing.
            Return Katalog.SkladoveKarty
        End Get
    End Property

    ''' <summary>vnútorne nastavený filter pohybov podľa pôvodnej metódy ZistiPohybNaKarte</summary>
    <NonPersistent()>
    Public Property FilterPohybov() As CriteriaOperator

    ''' <summary>
    ''' Builds the movement items of this card that the current user may read, further narrowed by
    ''' FilterPohybov.
    ''' </summary>
    Public ReadOnly Property PolozkyFS() As XPCollectionSun(Of tPolFS)
        Get
            ' The read right is fetched separately for each of the four item agendas, because each
            ' agenda can grant a different level.
            Dim citanieVE As eOpravnenieAgendaUzivatel = oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisPolVE", eOpravnenieAgendaCo.Citanie, False)
            Dim citaniePE As eOpravnenieAgendaUzivatel = oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisPolPE", eOpravnenieAgendaCo.Citanie, False)
            Dim citanieVI As eOpravnenieAgendaUzivatel = oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisPolVI", eOpravnenieAgendaCo.Citanie, False)
            Dim citaniePI As eOpravnenieAgendaUzivatel = oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisPolPI", eOpravnenieAgendaCo.Citanie, False)

            ' Each result is either Nothing (no restriction) or a criterion that limits only the
            ' items belonging to that document kind.
            Dim critVE = DajOpravneniePoloziekPohybov(citanieVE, "[DokladVE]")
            Dim critPE = DajOpravneniePoloziekPohybov(citaniePE, "[DokladPE]")
            Dim critVI = DajOpravneniePoloziekPohybov(citanieVI, "[DokladVI]")
            Dim critPI = DajOpravneniePoloziekPohybov(citaniePI, "[DokladPI]")

            ' CriteriaOperator.And skips Nothing operands, so an unset FilterPohybov or a
            ' full-access agenda drops out. If all of them are Nothing, only the card filter
            ' remains. This collection uses Me.Session, unlike the order collections below, which
            ' use Uow.
            Dim ret As New XPCollectionSun(Of tPolFS)(Me.Session, CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Oid = ?", Me.Oid), Me.FilterPohybov, critVE, critPE, critVI, critPI))
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Turns an agenda read right into a criterion on the item. Every restricted case ORs
    ''' "&lt;doklad&gt; IS NULL", so items that belong to a different document kind still pass.
    ''' Example: VlastneZaznamy with "[DokladVE]" keeps items owned by the current user plus any
    ''' item without a DokladVE.
    ''' </summary>
    Private Function DajOpravneniePoloziekPohybov(ByVal CitanieVE As eOpravnenieAgendaUzivatel, doklad As String) As CriteriaOperator
        Dim critVE As CriteriaOperator = Nothing
        ' Full read access adds no condition.
        If CitanieVE = eOpravnenieAgendaUzivatel.PrislusneZaznamyVsetkyUzivatelia Then
            critVE = Nothing  ' citaj nezavisle na pravach vlastnictva
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.VlastneZaznamy Then
            ' Own records only: the owner must be the current user.
            critVE = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ?", Me.oAplikaciaData.AktualnyUzivatel.Oid), CriteriaOperator.Parse(doklad & "IS NULL"))
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.PrislusneZaznamySRovnakymiSkupinami Then
            ' The free-join subquery over tUzivatel matches when the item's owner
            ' (^.VlastnikZaznamu) has the same Skupina as the current user. The current user's
            ' Skupina must not be Nothing, or reading its Oid throws.
            critVE = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", Me.oAplikaciaData.AktualnyUzivatel.Oid, Me.oAplikaciaData.AktualnyUzivatel.Skupina.Oid), CriteriaOperator.Parse(doklad & "IS NULL"))
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.CitanieBezVlastnictva Then
            ' Read without ownership hides every item of this document kind and keeps only items
            ' not tied to it.
            critVE = CriteriaOperator.Parse(doklad & "IS NULL")
        End If
        ' A value not covered above leaves critVE as Nothing, so no condition is added.
        Return critVE
    End Function

    ''' <summary>
    ''' PPP zo OBJ pre všetky tKarty s ktoré má tento katalóg v evidencií
    ''' </summary>
    Public ReadOnly Property RezervacieOBJ() As XPCollectionSun(Of tPolOPF)
        Get
            ' Selects this card's order lines under an OBJ document in DokladODPFV that are still
            ' to be delivered (PotrebneDodat > 0) or have negative Objednane. The line's
            ' NerobitRezervaciuKontrahovane must be False or null, and the document type's flag
            ' must be False. NameOf inserts the member names into the format string.
            Return New XPCollectionSun(Of tPolOPF)(Uow, CriteriaOperator.Parse(String.Format("DokladODPFV is not null and DokladODPFV.OBJ AND ({0} > 0 or {1}<0) AND SkladKarta.Oid = ? and (NerobitRezervaciuKontrahovane=? or isnull(NerobitRezervaciuKontrahovane)) and DokladODPFV.Typ.NerobitRezervaciuKontrahovane=?", NameOf(tPolOPF.PotrebneDodat), NameOf(tPolOPF.Objednane)), Oid, False, False))
        End Get
    End Property

    Public ReadOnly Property KontrahovaneOBJ() As XPCollectionSun(Of tPolOPF)
        Get
            ' Same rules as RezervacieOBJ, but the lines are reached through DokladOVPFD instead
            ' of DokladODPFV.
            Return New XPCollectionSun(Of tPolOPF)(Uow, CriteriaOperator.Parse(String.Format("DokladOVPFD is not null and DokladOVPFD.OBJ AND ({0} > 0 or {1}<0) AND SkladKarta.Oid = ? and (NerobitRezervaciuKontrahovane=? or isnull(NerobitRezervaciuKontrahovane)) and DokladOVPFD.Typ.NerobitRezervaciuKontrahovane=?", NameOf(tPolOPF.PotrebneDodat), NameOf(tPolOPF.Objednane)), Oid, False, False))
        End Get
    End Property

    ''' <summary>
    ''' Returns the price list items for this card's catalog from price lists valid today that apply
    ''' to this card's warehouse. Needs both Katalog and Sklad.
    ''' </summary>
    Public ReadOnly Property Cenniky As XPCollectionSun
        Get

            Dim criteriaKatalog = CriteriaOperator.Parse($"{NameOf(tCennikPolozka.Katalog)}.Oid=?", Katalog.Oid)
            ' A price list counts if it is Platný, or if it is Platný_Od_Do and today lies inside
            ' its range. GetDate drops the time part, so the last day counts in full. Today is
            ' read on each access.
            Dim criteriaPlatnosti = CriteriaOperator.Parse($"{NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.Platnost)} = ? Or ({NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.Platnost)}=? And GetDate({NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.DatumOd)}) <= ? And GetDate({NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.DatumDo)}) >= ?)", tCennik.ePlatnost.Platný, tCennik.ePlatnost.Platný_Od_Do, Today, Today)
            ' An empty or null Sklady list applies the price list to all warehouses; otherwise the
            ' text of this warehouse's Oid must be contained in it.
            Dim criteriaSklady = CriteriaOperator.Parse($"IsNullOrEmpty({NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.Sklady)}) or Contains({NameOf(tCennikPolozka.Cennik)}.{NameOf(tCennik.Sklady)}, ?)", Sklad.Oid.ToString())

            Dim crit = CriteriaOperator.And(criteriaKatalog, criteriaPlatnosti, criteriaSklady)

            ' Non-generic collection typed by tCennikPolozka and created on Uow, so items are
            ' untyped for callers.
            Dim Pol As New XPCollectionSun(Me.Uow, GetType(tCennikPolozka), crit)
            Return Pol
        End Get
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Typ", "Typ")>
<HromadnaZmenaPovolena("", False)>
Public Property Typ() As eTypKarty
        Get
            Return Me._typ
        End Get
        Set(ByVal value As eTypKarty)
            SetPropertyValue(Of eTypKarty)("Typ", Me._typ, value)
        End Set
    End Property

    ''' <summary>
    ''' GroupField puts this date in the "Dátumy" group of the editor.
    ''' </summary>
    <ShowInGrid(InGrid.MozneZapnutSkrydByt)>
<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DatumZavedenia", "Dátum zavedenia")>
<GroupField("Dátumy")>
Public Property DatumZavedenia() As DateTime
        Get
            Return Me._datumZavedenia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumZavedenia", Me._datumZavedenia, value)
        End Set
    End Property

    ''' <summary>
    ''' príznak či pri výdaji sa má vytvoriť aj príjem HV (spoluprac pri výrobe)
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VytvoritHV", "Vytvoriť príjem hotového výrobku pri výdaji")>
    <HromadnaZmenaPovolena("", False)>
    Public Property VytvoritHV() As Boolean
        Get
            Return Me._vytvoritHV
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VytvoritHV", Me._vytvoritHV, value)
        End Set
    End Property

    ''' <summary>
    ''' The name given to SetPropertyValue is CenaNakupSDphNeviazana, so the change notification
    ''' carries that name rather than CenaNakupSDph. The same holds for the other price properties
    ''' below.
    ''' </summary>
    <GroupField("Nákupná cena")>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N s DPH")>
    Public Property CenaNakupSDph() As Decimal Implements IOasisCeny.CenaNakupSDph
        Get
            Return Me._CenaNakupSDphNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaNakupSDphNeviazana", Me._CenaNakupSDphNeviazana, value)
        End Set
    End Property

    <GroupField("Nákupná cena")>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N bez DPH")>
    Public Property CenaNakupBezDph() As Decimal Implements IOasisCeny.CenaNakupBezDph
        Get
            Return Me._CenaNakupBezDphNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaNakupBezDphNeviazana", Me._CenaNakupBezDphNeviazana, value)
        End Set
    End Property

    <GroupField("Nákupná cena")>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N s ON bez DPH")>
    Public Property CenaNakupBezDphOn() As Decimal Implements IOasisCeny.CenaNakupBezDphOn
        Get
            Return Me._CenaNakupBezDphOnNeviaz
        End Get
        Set(ByVal value As Decimal)
            ' The notification name here is CenaNakupBezDphOnNeviazana, which differs from the
            ' field name.
            SetPropertyValue(Of Decimal)("CenaNakupBezDphOnNeviazana", Me._CenaNakupBezDphOnNeviaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived rather than stored: the net price with ON is passed with the VAT rate from
    ''' DajDphSadzba, wholesale price character and no rounding, and the computed gross value is
    ''' returned.
    ''' </summary>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N s ON s DPH")>
    Public ReadOnly Property CenaNakupSDphON() As Decimal Implements IOasisCeny.CenaNakupSDphON
        Get
            ' Both locals start at 0; cenaSDph keeps that value unless VypocitajCenyZdola fills
            ' it.
            Dim cenaSDph As Decimal
            Dim cenaBezDph As Decimal
            cenaBezDph = CenaNakupBezDphOn
            PrepoctyOasis.VypocitajCenyZdola(cenaBezDph, cenaSDph, DajDphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Nezaokruhľovať, False)
            ' Writes the net value back through the setter, so reading this property goes through
            ' SetPropertyValue and stores whatever value the calculation leaves in cenaBezDph.
            CenaNakupBezDphOn = cenaBezDph
            Return cenaSDph
        End Get
    End Property

    <GroupField("Nákupná cena")>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N s DPH stará")>
    Public Property CenaNakupSDphS() As Decimal Implements IOasisCeny.CenaNakupSDphS
        Get
            Return Me._CenaNakupSDphSNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaNakupSDphSNeviazana", Me._CenaNakupSDphSNeviazana, value)
        End Set
    End Property


    ''' <summary>
    ''' Hidden in the grid by default and shown with the Total format.
    ''' </summary>
    <ShowInGrid(InGrid.SkrytyVGrid)>
    <GroupField("Nákupná cena")>
    <FormatField(eFormatField.Total)>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaNakupCmNeviazana", "Nákupná cena v CM bez DPH")>
    Public Property CenaNakupCm As Decimal Implements IOasisCeny.CenaNakupCm
        Get
            Return _CenaNakupCmNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaNakupCmNeviazana", _CenaNakupCmNeviazana, value)
        End Set
    End Property

    <GroupField("Nákupná cena")>
    <OpravnenieStlpca(NameOf(VidietMarzuANDVidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup.N bez DPH stará")>
    Public Property CenaNakupBezDphS() As Decimal Implements IOasisCeny.CenaNakupBezDphS
        Get
            Return Me._CenaNakupBezDphSNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaNakupBezDphSNeviazana", Me._CenaNakupBezDphSNeviazana, value)
        End Set
    End Property


    ''' <summary>
    ''' Date the purchase price applies from, stored next to the purchase prices in the same group.
    ''' </summary>
    <GroupField("Nákupná cena")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Platnosť ceny nákup.N")>
    Public Property PlatnostCenaNakup() As DateTime Implements IOasisCeny.PlatnostCenaNakup
        Get
            Return Me._platnostCenaNakupNeviazana
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("PlatnostCenaNakupNeviazana", Me._platnostCenaNakupNeviazana, value)
        End Set
    End Property


    ''' <summary>
    ''' The group path "Predajné Ceny|Cena 1" nests the level-1 selling prices under a shared
    ''' heading; the right required is VidietPredajneCeny.
    ''' </summary>
    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <FormatField(eFormatField.Steci)>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph1", "Cena N 1 s DPH")>
    Public Property CenaDph1() As Decimal Implements IOasisCeny.CenaDph1
        Get
            Return Me._cenaDph1Neviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph1Neviazana", Me._cenaDph1Neviazana, value)
        End Set
    End Property


    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <FormatField(eFormatField.Steci)>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena N 1 bez DPH")>
    Public Property CenaBezDph1() As Decimal Implements IOasisCeny.CenaBezDph1
        Get
            Return Me._cenaBezDph1Neviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph1Neviazana", Me._cenaBezDph1Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' The old prices and PlatnostCeny1 carry Nekopirovat, unlike the current price pair.
    ''' </summary>
    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <FormatField(eFormatField.Steci)>
    <Nekopirovat>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph1S", "Cena N 1 s DPH stará")>
    Public Property CenaDph1S() As Decimal Implements IOasisCeny.CenaDph1S
        Get
            Return Me._CenaDph1SNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph1SNeviazana", Me._CenaDph1SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <FormatField(eFormatField.Steci)>
    <Nekopirovat>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1S", "Cena N 1 bez DPH stará")>
    Public Property CenaBezDph1S() As Decimal Implements IOasisCeny.CenaBezDph1S
        Get
            Return Me._CenaBezDph1SNeviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph1SNeviazana", Me._CenaBezDph1SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <Nekopirovat>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny1", "Platnosť ceny N 1")>
    Public Property PlatnostCeny1() As DateTime Implements IOasisCeny.PlatnostCeny1
        Get
            Return Me._platnostCeny1Neviazana
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("PlatnostCeny1Neviazana", Me._platnostCeny1Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored markup for level 1, kept separate from the computed current markup below.
    ''' </summary>
    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka1", "Prirážka N 1")>
    Public Property Prirazka1() As Decimal Implements IOasisCeny.Prirazka1
        Get
            Return Me._prirazka1Neviazana
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Prirazka1Neviazana", Me._prirazka1Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed by the catalog for level 1 and this card on each read. It has no alias, so it
    ''' cannot be used in database filters, and it throws when Katalog is Nothing.
    ''' </summary>
    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka1Neviazana", "Aktuálna prirážka N 1")>
    Public ReadOnly Property AktualnaPrirazka1Neviazana() As Decimal
        Get
            Return Katalog.DajAktualnuPrirazku(1, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.ZobrazitV)>
<GroupField("Predajné Ceny|Cena 1")>
    <OpravnenieStlpca(NameOf(VidietPredajneCeny))>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky1", "Hodnota prirážky N 1")>
    Public ReadOnly Property HodnotaPrirazky1() As Decimal
        Get
            ' Same as above, but returns the markup amount from Katalog.DajHodnotuPrirazky for
            ' level 1.
            Return Katalog.DajHodnotuPrirazky(1, Me)
        End Get
    End Property

#End Region

End Class  ' tKarta
