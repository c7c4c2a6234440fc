' Persists a production order as a stock document whose produced items live in PolozkyVP and whose
' stock movements link back to it through Pohyby. On save, a new order is numbered first; after
' the base save, AktualizujVyrobene sums received quantities from the linked movement lines into
' each item, and then NastavStav and PrepocitajZaradeny derive the order's Stav and Zaradeny from
' those totals. Task tickets may then be generated from the items. After the save, the order is
' pushed to the next accounting year's clone, or the carried-over marker is cleared on its
' source-year record. Costing reads either the linked issue document or the production-warehouse
' stock states, plus the task tickets, and several rules apply only when the Rallevik or Renvinia
' switches are on.
#Region " Imports "
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
#End Region

''' <summary>
''' Persistent production-order document; its type is set to eTpoh.VP in AfterConstruction, and its
''' items are tVyrobnyPrikazPol objects exposed to the base class through PolozkyBase and
''' PolozkyObjectType.
''' </summary>
<Aplikacia(eAplikaciaTyp.Vyroba), NazovTabulky("Výrobný príkaz", "Výrobné príkazy"), VXOznac(VXOznacAttribute.TypOznacovaniaVX.tmSkladu)>
Public Class tVyrobnyPrikaz : Inherits tDoklad

#Region " Fields "

    ' Pomocne fieldy
    Private _datumVyroby As Date
    ''' <summary>
    ''' Backing field for DokladVydajNV; when it is set, the costing properties read its lines
    ''' instead of the stock states.
    ''' </summary>
    Private _dokladVydajNV As tDokladVI
    ''' <summary>
    ''' Backing field for DokladPrijemHV; NastavStav compares its tracked old value with the current
    ''' one.
    ''' </summary>
    Private _dokladPrijemHV As tDokladPI


    Private _oidVydajNV As Guid
    Private _propertyName As Guid
    Private _oidPrijemHV As Guid
#End Region

#Region " Premenne "
    ' Ak je nastavene na True tak sa VP NEBUDE klonovat do dalsieho roka
    Public NeklonujDoDalsiehoRoku As Boolean

#End Region

#Region " Formulare "
    ' DevExpress form
    <NonPersistent()> Public Shared EditForm As System.Type

    ' DevExpress grid
    <NonPersistent()> Public Shared GridForm As System.Type
#End Region

#Region " Persistent fields "
    Private _stav As String
    Private _vrateny As Boolean
    Private _zaradeny As Boolean
    Private _cislo As Long
    Private _zaz_hpr As String
    ''' <summary>
    ''' Lazily built cache for PohybyPol; it is created on first read outside loading and reused
    ''' afterwards.
    ''' </summary>
    Private _PohybyPol As XPCollectionSun(Of tPolFS)
    ''' <summary>
    ''' Lazily built cache for Stavy, filled on first read.
    ''' </summary>
    Private _StavyVyrobnyPrikaz As XPCollectionSun(Of tKartaStavVyrobnyPrikaz)
    ''' <summary>
    ''' Lazily built cache for UkoloveListky; Prace, StavRozpracovanosti, OnDeleting and others all
    ''' share this one instance.
    ''' </summary>
    Private _UkoloveListky As XPCollectionSun(Of tUkolovyListok)
    Private _objednavka As tDokladODPFV
    Private _nadradenyVP As tVyrobnyPrikaz
    Private _sklad As tSklad
    Private _datumUkoncenia As Date
    Private _VfpSuma_num2 As Decimal
    Private _VfpSuma_num1 As Decimal
    Private _zdrojovyRok As String
    Private _preneseny As Boolean
    Private _zostavaVyrobit As Decimal
#End Region

#Region " Konstruktor "
    ''' <summary>
    ''' Every instance is created inside a UnitOfWorkEcoSun, which the lazily built collections
    ''' below reuse as Uow.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is registered through the global registry, and the instance returned by
        ' that registry is what this object is bound to.
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tVyrobnyPrikazValidator))
    End Sub
#End Region

#Region " Persistent properties "
    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Cislo", "Číslo")>
    <Indexed()>
    <GroupField("Čísla")>
    Public Property Cislo As Long
        Get
            Return _cislo
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    <Indexed()>
    <Size(8)>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr")>
    <GroupField("VFP")>
    <Nekopirovat()>
    Public Property Zaz_hpr As String
        Get
            Return _zaz_hpr
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Zaz_hpr), _zaz_hpr, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so the items belong to the order and are handled together with it by the
    ''' persistence layer.
    ''' </summary>
    <Aggregated()>
    <Association("VP-PolVP", GetType(tVyrobnyPrikazPol))>
    Public ReadOnly Property PolozkyVP As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(PolozkyVP)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Movement documents whose VyrobnyPrikaz points to this order; NastavStav and
    ''' PrepocitajZaradeny inspect their movement-type codes.
    ''' </summary>
    <Association("VP-DokladFS", GetType(tDokladFS))>
    Public ReadOnly Property Pohyby As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Pohyby)), XPCollectionSun)
        End Get
    End Property

    Public ReadOnly Property PohybyPol As XPCollectionSun(Of tPolFS)
        Get
            ' Returns Nothing while the object is loading, so callers that can run during load
            ' must handle a missing collection.
            If IsLoading Then Return Nothing
            If _PohybyPol Is Nothing Then
                ' Selects every movement line whose document references this order by Oid, at the
                ' line level rather than the document level.
                _PohybyPol = New XPCollectionSun(Of tPolFS)(Uow, CriteriaOperator.Parse("DokladFS.VyrobnyPrikaz.Oid=?", Oid))
            End If
            Return _PohybyPol
        End Get
    End Property

    Public ReadOnly Property Stavy As XPCollectionSun(Of tKartaStavVyrobnyPrikaz)
        Get
            If IsLoading Then Return Nothing
            If _StavyVyrobnyPrikaz Is Nothing Then
                ' Limited to stock states of cards in warehouses flagged Vyrobny, so Material and
                ' RezijnePolozky only see production-warehouse values.
                _StavyVyrobnyPrikaz = New XPCollectionSun(Of tKartaStavVyrobnyPrikaz)(Uow, CriteriaOperator.Parse("VyrobnyPrikaz.Oid=? and Karta.Sklad.Vyrobny=?", Oid, True))
            End If
            Return _StavyVyrobnyPrikaz
        End Get
    End Property

    Public ReadOnly Property UkoloveListky As XPCollectionSun(Of tUkolovyListok)
        Get
            If IsLoading Then Return Nothing
            If _UkoloveListky Is Nothing Then
                ' Two criteria are combined with And: the tickets must reference this order, and
                ' only tickets of Typ 0 are included.
                _UkoloveListky = New XPCollectionSun(Of tUkolovyListok)(Uow,
                                                                       CriteriaOperator.Parse("VyrobnyPrikaz.Oid=?", Oid) And
                                                                       CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) x.Typ = 0))
            End If
            Return _UkoloveListky
        End Get
    End Property

    Public Property Objednavka As tDokladODPFV
        Get
            Return _objednavka
        End Get
        Set(ByVal value As tDokladODPFV)
            SetPropertyValue(Of tDokladODPFV)(NameOf(Objednavka), _objednavka, value)
        End Set
    End Property

    Public Property NadradenyVP As tVyrobnyPrikaz
        Get
            Return _nadradenyVP
        End Get
        Set(ByVal value As tVyrobnyPrikaz)
            SetPropertyValue(Of tVyrobnyPrikaz)(NameOf(NadradenyVP), _nadradenyVP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As tSklad
        Get
            Return _sklad
        End Get
        Set(ByVal value As tSklad)
            SetPropertyValue(Of tSklad)(NameOf(Sklad), _sklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "Zaradeny", "Zaradený")>
    Public Property Zaradeny As Boolean
        Get
            Return _zaradeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zaradeny), _zaradeny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "Vrateny", "Vrátený")>
    Public Property Vrateny As Boolean
        Get
            Return _vrateny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Vrateny), _vrateny, value)
        End Set
    End Property

    <Size(1)>
    <Indexed()>
    Public Property Stav As String
        Get
            Return _stav
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Stav), _stav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "DatumVyroby", "Dátum výroby")>
    Public Property DatumVyroby As Date
        Get
            Return _datumVyroby
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumVyroby), _datumVyroby, value)
        End Set
    End Property

    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "DatumUkoncenia", "Datum ukončenia")>
    Public Property DatumUkoncenia As Date
        Get
            Return _datumUkoncenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumUkoncenia), _datumUkoncenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladPIVI), "EcoSunDataRes", "VfpSuma_num2", "VFP Suma_num2")>
    <GroupField("VFP")>
    Public Property VfpSuma_num2 As Decimal
        Get
            Return _VfpSuma_num2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VfpSuma_num2), _VfpSuma_num2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladPIVI), "EcoSunDataRes", "VfpSuma_num1", "VFP Suma_num1")>
    <GroupField("VFP")>
    Public Property VfpSuma_num1 As Decimal
        Get
            Return _VfpSuma_num1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VfpSuma_num1), _VfpSuma_num1, value)
        End Set
    End Property

    <Size(4)>
    <NeklonovatRocna()>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "ZdrojovyRok", "Zdrojový rok")>
    <Nekopirovat()>
    Public Property ZdrojovyRok As String
        Get
            Return _zdrojovyRok
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(ZdrojovyRok), _zdrojovyRok, value)
        End Set
    End Property

    <NeklonovatRocna()>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "Preneseny", "Prenesený")>
    <Nekopirovat()>
    Public Property Preneseny As Boolean
        Get
            Return _preneseny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Preneseny), _preneseny, value)
        End Set
    End Property

    <ClearReference()>
    <DXDisplayName(GetType(tDokladPIVI), "EcoSunDataRes", "DokladPrijemHV", "Doklad príjem HV")>
    Public Property DokladPrijemHV As tDokladPI
        Get
            Return _dokladPrijemHV
        End Get
        Set(ByVal value As tDokladPI)
            SetPropertyValue(Of tDokladPI)(NameOf(DokladPrijemHV), _dokladPrijemHV, value)
        End Set
    End Property

    <ClearReference()>
    <DXDisplayName(GetType(tDokladPIVI), "EcoSunDataRes", "DokladVydajNV", "Doklad výdaj NV")>
    Public Property DokladVydajNV As tDokladVI
        Get
            Return _dokladVydajNV
        End Get
        Set(ByVal value As tDokladVI)
            SetPropertyValue(Of tDokladVI)(NameOf(DokladVydajNV), _dokladVydajNV, value)
        End Set
    End Property

    Public ReadOnly Property Polozka As tVyrobnyPrikazPol
        Get
            ' With no items this returns Nothing; otherwise it returns the first item in
            ' collection order, even if there are more.
            If PolozkyVP.Count = 0 Then Return Nothing
            Return CType(PolozkyVP(0), tVyrobnyPrikazPol)
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyBase As XPCollectionSun
        Get
            Return PolozkyVP
        End Get
    End Property

    Public Overrides ReadOnly Property DphPolozkyBase As XPCollectionSun
        Get
            ' Production orders carry no VAT item collection, so the base class receives Nothing
            ' here.
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyObjectType As System.Type
        Get
            Return GetType(tVyrobnyPrikazPol)
        End Get
    End Property

    ''' <summary>
    ''' With exactly one item, Min over that single row yields its catalog name; with zero or
    ''' several items, the fixed message text is returned instead.
    ''' </summary>
    <PersistentAlias("iif(PolozkyVP.Count = 1, PolozkyVP.Min(Katalog.Nazov), 'Nemožno zobraziť názov, príkaz nemá výrobok alebo ich má viac ako jeden.')")>
    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "NazovVyrobku", "Názov výrobku")>
    Public ReadOnly Property NazovVyrobku As String
        Get
            Return CStr(EvaluateAlias(NameOf(NazovVyrobku)))
        End Get
    End Property

    Public ReadOnly Property UdalostiDokladu As XPCollectionSun(Of tUdalostZaznam)
        Get
            ' An unsaved record with an empty Oid has no events, so Nothing is returned rather
            ' than an empty collection.
            If Oid = Guid.Empty Then Return Nothing
            ' A new collection is built on each read, with no caching, so every call queries the
            ' event records again.
            Dim udalosti As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
            udalosti.NoSecurity = True
            Return udalosti
        End Get
    End Property

    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "DostatokKomponentov", "Dostatok komponentov za všetky položky")>
    <ShowInGrid(InGrid:=InGrid.Áno)>
    Public ReadOnly Property DostatokKomponentov As tVyrobnyPrikazPol.eDostatok
        Get
            ' Checks run in order and the first match wins. Stav "V" or "+", or all items
            ' Vyrobené, gives Vyrobené; then all Áno gives Áno; then any Nie gives Nie; otherwise
            ' Neznáme. All over an empty item list is True, so an order without items reports
            ' Vyrobené. Example: items Áno and Nie give Nie, while items Áno and Neznáme give
            ' Neznáme.
            If Stav = "V" OrElse Stav = "+" OrElse
                If(PolozkyVP?.Cast(Of tVyrobnyPrikazPol)().All(Function(x) x.DostatokKomponentov = tVyrobnyPrikazPol.eDostatok.Vyrobené), False) Then
                Return tVyrobnyPrikazPol.eDostatok.Vyrobené
            ElseIf If(PolozkyVP?.Cast(Of tVyrobnyPrikazPol)().All(Function(x) x.DostatokKomponentov = tVyrobnyPrikazPol.eDostatok.Áno), False) Then
                Return tVyrobnyPrikazPol.eDostatok.Áno
            ElseIf If(PolozkyVP?.Cast(Of tVyrobnyPrikazPol)().Any(Function(x) x.DostatokKomponentov = tVyrobnyPrikazPol.eDostatok.Nie), False) Then
                Return tVyrobnyPrikazPol.eDostatok.Nie
            Else
                Return tVyrobnyPrikazPol.eDostatok.Neznáme
            End If
        End Get
    End Property

    ''' <summary>
    ''' True as soon as at least one event record for this order has Udalost 2 and Typ 111. The
    ''' records are matched through DokladOid against the outer object's Oid.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=111].Count()>0,True,False)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacVP", "Tlač VP")>
    Public ReadOnly Property TlacVP As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacVP)), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacVodotlac", "Tlač vodotlač na štítku")>
    Public ReadOnly Property TlacVodotlac As Boolean
        Get
            ' Applies only when the Renvinia switch is on; otherwise the result is always False.
            If AplikaciaDataEcoSun.SpolocneAppData.Renvinia Then
                ' RenviniaVC is read by member name rather than as a declared property, and its
                ' value is used as text.
                Dim vc As String = GetMemberValue("RenviniaVC")?.ToString()
                ' When UdalostiDokladu is Nothing (unsaved order), the count is Nothing, the
                ' comparisons below do not hold, and the result falls through to False.
                Dim pocetTlaci As Integer? = UdalostiDokladu?.Where(Function(x) x.Udalost = eUdalostZaznamu.Tlac AndAlso x.Typ = eUdalostZaznamuTyp.TlacStitkyVP).Count()

                ' The first letter of the code is compared case-insensitively: "D" needs at least
                ' 3 label prints and "Z" at least 2. Example: a code "z12" with 2 recorded label
                ' prints returns True, while "D5" with 2 prints returns False.
                If vc.IsNotEmpty() AndAlso
                    ((vc.ToUpper().StartsWith("D") AndAlso pocetTlaci >= 3) OrElse
                     (vc.ToUpper().StartsWith("Z") AndAlso pocetTlaci >= 2)) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as TlacVP, but matching event Typ 112.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=112].Count()>0,True,False)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacStitkyVP", "Tlač štítkov VP")>
    Public ReadOnly Property TlacStitkyVP As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacStitkyVP)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' With exactly one item this is that item's expedition date; otherwise the alias yields Null,
    ''' which CDate turns into the default Date value.
    ''' </summary>
    <PersistentAlias("iif(PolozkyVP.Count = 1, PolozkyVP.Min(DatumExpedicie), Null)")>
    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "DatumExpedicieVyrobku", "Dátum expedície výrobku")>
    Public ReadOnly Property DatumExpedicieVyrobku As Date
        Get
            Return CDate(EvaluateAlias(NameOf(DatumExpedicieVyrobku)))
        End Get
    End Property

    ''' <summary>
    ''' Checks all ticket records for this order regardless of Typ, unlike the UkoloveListky
    ''' collection. An order with no tickets at all counts as finished.
    ''' </summary>
    <PersistentAlias("Not [<tUkolovyListok>][^.Oid = VyrobnyPrikaz.Oid and JeUkoncenaOperacia=false].Exists()")>
    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "UkonceneOperacie", "Ukončené operácie")>
    Public ReadOnly Property UkonceneOperacie As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(UkonceneOperacie)))
        End Get
    End Property

    <ShowInGrid(InGrid:=InGrid.Nie)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "ZostavaVyrobit", "Zostáva vyrobiť")>
    <PersistentAlias("iif(PolozkyVP.Count > 0, PolozkyVP.Sum(ZostavaVyrobit), 0)")>
    Public ReadOnly Property ZostavaVyrobit As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias(NameOf(ZostavaVyrobit)))
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid:=InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener")>
    <GroupField("Čísla")>
    Public Overrides ReadOnly Property CisloDokladuPreScan As String
        Get
            ' Example: Cislo 1234 gives "VP-1234".
            Return String.Format("VP-{0}", Cislo)
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid:=InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "CisloDokladuPreScanPrK", "Číslo dokladu pre skener, prevodka komponentov")>
    <GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanPrK As String
        Get
            ' Appends a fixed suffix to the scanner number; for example, "VP-1234" becomes
            ' "VP-1234~PRKO".
            Return String.Format("{0}~PRKO", CisloDokladuPreScan)
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid:=InGrid.Nie)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "StavRozpracovanosti", "Stav rozpracovanosti")>
    <GroupField("Príznaky")>
    Public ReadOnly Property StavRozpracovanosti As Decimal
        Get
            Dim stavRozpracovania As Decimal
            ' Gives 0 when no production date is set or no Typ 0 tickets exist, and gives 100 once
            ' an end date is set, whatever the tickets say.
            If DatumVyroby.IsEmpty() Or UkoloveListky.Count = 0 Then
                stavRozpracovania = 0
            ElseIf DatumUkoncenia.IsNotEmpty() Then
                stavRozpracovania = 100
            Else
                Dim ukoncene As Integer = (From ul In UkoloveListky.OfType(Of tUkolovyListok)()
                                           Select ul
                                           Where ul.Typ = 0 AndAlso ul.JeUkoncenaOperacia).Count()
                ' Both counts are shifted by one and the result is rounded to one decimal place.
                ' Example: 3 finished tickets out of 5 give (3+1)/(5+1)*100 = 66.67, shown as
                ' 66.7. With 1 ticket and none finished, the result is already 50.
                stavRozpracovania = Convert.ToDecimal(Math.Round((ukoncene + 1) / (UkoloveListky.Count + 1) * 100, 1, MidpointRounding.AwayFromZero))
            End If
            Return stavRozpracovania
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid:=InGrid.Nie)>
    <DXDisplayName(GetType(tVyrobnyPrikaz), "EcoSunDataRes", "OdpracovanyCas", "Odpracovaný čas")>
    <GroupField("Príznaky")>
    Public ReadOnly Property OdpracovanyCas As String
        Get
            If DatumVyroby.IsEmpty() Then Return String.Empty

            ' Picks the finished Typ 0 ticket with the highest PoradoveCislo; unfinished tickets
            ' are filtered out before FirstOrDefault picks the result.
            Dim poslednyListok As tUkolovyListok = (From ul In UkoloveListky.OfType(Of tUkolovyListok)()
                                                    Order By ul.PoradoveCislo Descending
                                                    Select ul
                                                    Where ul.Typ = 0 AndAlso ul.JeUkoncenaOperacia).FirstOrDefault()

            If poslednyListok Is Nothing Then Return String.Empty
            If poslednyListok.Datum.IsEmpty() Then Return String.Empty

            ' The elapsed time runs from DatumVyroby to that ticket's Datum and is turned into
            ' words by Retazce.RozdielCasuSlovom.
            Return Retazce.RozdielCasuSlovom(poslednyListok.Datum - DatumVyroby)
        End Get
    End Property
#End Region

#Region " Override Nadriadenych a Podriadenych objektov "
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' When application logic is switched off, a new object keeps whatever Tpoh the base gave
        ' it.
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
        Me.Tpoh = eTpoh.VP
    End Sub


    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(tDoklad.Typ) Then
            ' A change of document Typ renumbers the order, because the number is looked up from
            ' the base class's numbering series using the Cislo and Datum fields.
            Me.Cislo = MyBase.NajdiMaxCisloDokladu(NameOf(Cislo), NameOf(Datum), tDoklad.eAkyCiselnyRad.CiselnyRad)
        End If

    End Sub


    ''' <summary>
    ''' Runs on every property change. With Rallevik, Vrateny is true only when nothing remains to
    ''' produce and at least one item has a non-zero correction quantity.
    ''' </summary>
    Private Sub Me_Changed(ByVal sender As Object, ByVal e As ObjectChangeEventArgs) Handles MyBase.Changed
        If AplikacnaLogikaVypnuta Then Exit Sub

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            ' ZostavaVyrobit is evaluated through its alias on every property change. Assigning
            ' Vrateny raises Changed again, but the re-entry computes the same value, so the
            ' handler settles after one extra pass.
            If Me.ZostavaVyrobit = 0 Then
                ' Example: with nothing left to produce and items with Korekcia_mj 0 and -2,
                ' Vrateny becomes True; with all corrections at 0 it becomes False.
                Me.Vrateny = (From p As tVyrobnyPrikazPol In PolozkyVP
                             Where p.Korekcia_mj <> 0).Any
            Else
                Me.Vrateny = False
            End If
        End If

    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic off, only the base save runs: no numbering, no recalculation and
        ' no ticket generation.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        If Me.NovyZaznam Then       ' ak sa jedna o novy zaznam
            ' Numbering happens before the base OnSaving, so the base sees the final Cislo of a
            ' new record.
            Me.NastavCislo()
        End If

        MyBase.OnSaving()

        ' AktualizujVyrobene runs after the base save logic and sets Stav, so the Stav test on the
        ' next line sees the freshly derived value.
        Me.AktualizujVyrobene()
        ' Tickets are generated only when the global setting asks for them and the order is not
        ' exactly fulfilled ("V"). Both operands are always evaluated because the operator is And.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpGenerovatUkoloveListky And
                    Me.Stav <> "V" Then
            Me.VygenerovatUkoloveListky()
        End If

    End Sub

    Public Sub AktualizujVyrobene()
        ' InTransaction evaluation makes the query include movement lines that are still unsaved
        ' in this unit of work, not only those already in the database.
        Dim PohybyVyrobPrikaz As New XPCollectionSun(Of tPolFS)(PersistentCriteriaEvaluationBehavior.InTransaction,
                                                              Me.Uow,
                                                              CriteriaOperator.Parse("DokladFS.VyrobnyPrikaz.Oid=?", Me.Oid))

        For Each pol As tVyrobnyPrikazPol In PolozkyVP
            ' Suroviny na real vyrobu
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                ' For Rallevik orders of movement type 701, an item linked to an order line counts
                ' only receipts on its own stock card that also carry that order line's Oid in
                ' PolozkaOPF. This keeps two items on the same card apart.
                If Typ.TypPohybu.Kod = 701 AndAlso pol.ObjednavkaPol IsNot Nothing Then
                    pol.VyrobeneAktRok = (From pdo As tPolFS In PohybyVyrobPrikaz
                                          Where pdo.SkladKarta Is pol.SkladKarta AndAlso pdo.PolozkaOPF = pol.ObjednavkaPol.Oid).Sum(Function(pdo) pdo.Prijem)
                Else
                    ' Otherwise, every receipt quantity on the item's stock card across all of
                    ' this order's movement lines is credited to the item.
                    pol.VyrobeneAktRok = (From pdo As tPolFS In PohybyVyrobPrikaz
                                          Where (pdo.SkladKarta Is pol.SkladKarta)).Sum(Function(pdo) pdo.Prijem)
                End If
            Else
                pol.VyrobeneAktRok = (From pdo As tPolFS In PohybyVyrobPrikaz
                                      Where (pdo.SkladKarta Is pol.SkladKarta)).Sum(Function(pdo) pdo.Prijem)
            End If

            ' Example: receipts of 4 and 6 on the item's card plus an opening PocStavVyrobene of 2
            ' give VyrobeneAktRok 10 and Vyrobene 12.
            pol.Vyrobene = pol.VyrobeneAktRok + pol.PocStavVyrobene
        Next


        ' nastavitt stav vp
        NastavStav()

        ' zaradeny 
        PrepocitajZaradeny()

    End Sub

    Public Overrides Sub VyrobUdalost(ByVal lUdalostiDokladu As eUdalostZaznamu, ByVal lTypUdalostiDokladu As eUdalostZaznamuTyp, ByVal pEmaily As String)
        ' The base handling runs first, and then the event is also written as a document event
        ' record, which is what UdalostiDokladu, TlacVP and TlacStitkyVP later read.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
    End Sub
    Public Overrides Sub VyrobUdalost(ByVal lUdalostiDokladu As eUdalostZaznamu, ByVal lTypUdalostiDokladu As eUdalostZaznamuTyp, ByVal pEmaily As String, pPoznamka As String)
        ' Same sequence as the overload above, with the note passed on to both calls.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
    End Sub
#End Region

#Region " Nastav stav "
    Public Sub AktualizujVazbuPrijmuZVyrobyNaObjednavku()
        ' Only orders whose movement type is 701 link receipt lines to order lines.
        If Typ.TypPohybu.Kod = 701 Then
            ' Only movement documents of type 152 are processed here.
            For Each pohyb As tDokladPI In (From p As tDoklad In Me.Pohyby Where p.Typ.TypPohybu.Kod = 152)
                ' The list of item card and order-line Oid pairs is rebuilt for each receipt
                ' document, so every document can use each pair again.
                Dim karty = (From p As tVyrobnyPrikazPol In Me.PolozkyVP
                               Where p.ObjednavkaPol IsNot Nothing).Select(
                                   Function(p) New With {p.SkladKarta, p.ObjednavkaPol.Oid}
                               ).ToList()
                For Each pol As tPolFS In pohyb.Polozky
                    ' Lines that already carry an order-line Oid are left untouched.
                    If pol.PolozkaOPF = Guid.Empty Then
                        Dim poll = (From f
                                    In karty
                                    Where f.SkladKarta Is pol.SkladKarta).FirstOrDefault
                        If poll IsNot Nothing Then
                            pol.PolozkaOPF = poll.Oid
                            ' A matched pair is removed so it cannot be used twice within one
                            ' document. Example: two items on card A, linked to order lines L1 and
                            ' L2, give the first card-A receipt line L1 and the second L2; a third
                            ' card-A line stays unlinked.
                            karty.Remove(poll)
                        End If
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' The blocks run in sequence and the last one that assigns wins. Stav "-" means quantity is
    ''' still to be produced, "+" means overproduced (negative remainder), "V" means exactly done,
    ''' and empty means no qualifying movements. When Rallevik is on, its block always overrides
    ''' both earlier results.
    ''' </summary>
    Public Sub NastavStav()
        ' Applies only when partial completion is allowed globally; with no movement documents at
        ' all, Stav is cleared.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie Then
            'Ak nejake vydaje ale nie je ani jedna polozka vyrobena den, tak to zatvori
            If Me.Pohyby.Count > 0 Then
                ' Example: a remainder of 5 sets "-", a remainder of -2 sets "+", and a remainder
                ' of 0 sets "V".
                Select Case Me.ZostavaVyrobit
                    Case Is > 0
                        Me.Stav = "-"
                    Case Is < 0
                        Me.Stav = "+"
                    Case Else
                        Me.Stav = "V"
                End Select
            Else
                Me.Stav = String.Empty
            End If
        End If

        ' Compares the tracked old value of DokladPrijemHV with the current one, so Stav is
        ' cleared when a previously set receipt document has been removed. Both sides are
        ' evaluated because the operator is And.
        If MyBase.GetOldValue(NameOf(tVyrobnyPrikaz.DokladPrijemHV), Nothing) IsNot Nothing And Me.DokladPrijemHV Is Nothing Then
            Me.Stav = String.Empty
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            'Ak nejake vydaje ale nie je ani jedna polozka vyrobena den, tak to zatvori
            If (Me.Pohyby.Any(Function(p) CType(p, tDoklad).Typ.TypPohybu.Kod = 152 OrElse CType(p, tDoklad).Typ.TypPohybu.Kod = 252) _
                          Or Me.PolozkyVP.Any(Function(pol) CType(pol, tVyrobnyPrikazPol).PocStavVyrobene <> 0)) Then

                Select Case Me.ZostavaVyrobit
                    Case Is > 0
                        Me.Stav = "-"
                    Case Is < 0
                        Me.Stav = "+"
                    Case Else
                        Me.Stav = "V"
                End Select
            Else
                Me.Stav = String.Empty
            End If
        End If
    End Sub

    Private Sub PrepocitajZaradeny()
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            Dim bolKompletnePohyby As Boolean = False

            ' The movements count as complete only when both a type 153 and a type 253 document
            ' are linked.
            If (Me.Pohyby.Any(Function(p) CType(p, tDoklad).Typ.TypPohybu.Kod = 153) _
                        AndAlso Me.Pohyby.Any(Function(p) CType(p, tDoklad).Typ.TypPohybu.Kod = 253)) Then
                bolKompletnePohyby = True
            End If

            ' In VB, a Nothing ZdrojovyRok also equals String.Empty, so orders without a source
            ' year simply mirror the completeness flag, which can switch Zaradeny off again.
            If Me.ZdrojovyRok = String.Empty Then
                Me.Zaradeny = bolKompletnePohyby
            ElseIf Me.ZdrojovyRok <> String.Empty And bolKompletnePohyby Then
                Me.Zaradeny = bolKompletnePohyby
            End If
        End If
    End Sub
#End Region

#Region " OnSaved "

    Protected Overrides Sub OnSaved()
        ' Both sync steps run after the base save and open their own units of work for another
        ' year's data, independent of this object's unit of work.
        MyBase.OnSaved()

        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        ' Preneseny means the order has a counterpart in the next year, so that counterpart is
        ' refreshed on every save.
        If Me.Preneseny Then
            Me.AktualizujKlon()
        End If

        ' A non-empty ZdrojovyRok means this record itself is a carried-in clone, so the
        ' source-year record is updated.
        If Not String.IsNullOrEmpty(Me.ZdrojovyRok) Then
            Me.AktualizujZdrojKlonu()
        End If
    End Sub

    Public Sub VygenerovatUkoloveListky()
        For Each p As tVyrobnyPrikazPol In PolozkyVP
            ' Items without a stock card are skipped; each remaining item generates its own
            ' tickets.
            If p.SkladKarta IsNot Nothing Then
                p.GenerujUkoloveListky()
            End If
        Next
    End Sub

#End Region

#Region " Property "



    Private Sub NastavCislo()
        ' Same numbering call as the one made when Typ changes in OnChanged.
        Me.Cislo = MyBase.NajdiMaxCisloDokladu(NameOf(Cislo), NameOf(Datum), tDoklad.eAkyCiselnyRad.CiselnyRad)
    End Sub


    Public ReadOnly Property TypKusovaVyroba As Boolean
        Get
            ' Only Typ is checked for Nothing here; TypPohybu must be present when Typ is set.
            If Typ Is Nothing Then Return False
            ' Movement type 702 marks this kind of production.
            Return Typ.TypPohybu.Kod = 702
        End Get
    End Property

    Public ReadOnly Property TypObjednavka As Boolean
        Get
            ' Returns False if any link from Typ to its movement-type code is missing.
            If Typ?.TypPohybu?.Kod Is Nothing Then Return False
            Return Typ.TypPohybu.Kod = 701
        End Get
    End Property

#End Region

#Region "Hodnota Kalkulacie"
    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Hodnota", "Hodnota")>
    Public ReadOnly Property Hodnota As Decimal
        Get
            Dim sum As Decimal = 0
            ' Total value is material plus overhead-flagged components plus labour with overheads;
            ' PraceBezRezie is not part of it.
            sum = Me.Material + Me.RezijnePolozky + Me.Prace
            Return sum
        End Get
    End Property


    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Material", "Materiál")>
    Public ReadOnly Property Material As Decimal
        Get
            ' Without an issue document, the value comes from production-warehouse stock states
            ' via A_Hodnota12; with one, it comes from the issue lines' SpoluPriemCena.
            If DokladVydajNV Is Nothing Then
                ' Only components whose catalog is not flagged RezijnaNaKomponentari count, so
                ' Material and RezijnePolozky split the same set of values between them.
                Return (From k In Me.Stavy
                        Where Not k.Karta.Katalog.RezijnaNaKomponentari).Sum(Function(x) x.A_Hodnota12)
            Else
                Return (From k In DokladVydajNV.Polozky
                        Where Not k.SkladKarta.Katalog.RezijnaNaKomponentari).Sum(Function(x) x.SpoluPriemCena)
            End If
        End Get
    End Property


    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "RezijnePolozky", "Réžijné položky")>
    Public ReadOnly Property RezijnePolozky As Decimal
        Get

            ' Mirror image of Material: only components flagged RezijnaNaKomponentari are summed,
            ' from the same two sources.
            If DokladVydajNV Is Nothing Then
                Return (From k In Me.Stavy
                        Where k.Karta.Katalog.RezijnaNaKomponentari).Sum(Function(x) x.A_Hodnota12)
            Else
                Return (From k In DokladVydajNV.Polozky
                        Where k.SkladKarta.Katalog.RezijnaNaKomponentari).Sum(Function(x) x.SpoluPriemCena)

            End If
        End Get
    End Property

    Public Function HodnotaPolozka(ByVal karta As tKarta) As Decimal

        ' The matching granularity differs by source. Stock states match any card of the same
        ' catalog item, while issue-document lines match only this exact card.
        If DokladVydajNV Is Nothing Then
            Return (From k In Me.Stavy
                    Where k.Karta.Katalog.Oid = karta.Katalog.Oid).Sum(Function(x) x.A_Hodnota12)
        Else
            Return (From k In DokladVydajNV.Polozky
                    Where k.SkladKarta.Oid = karta.Oid).Sum(Function(x) x.SpoluPriemCena)

        End If
    End Function

    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prace", "Práce s réžiami")>
    Public ReadOnly Property Prace As Decimal
        Get
            ' Sums CenaSpolu over the Typ 0 tickets; OPN and VR below are the overhead parts
            ' summed the same way.
            Return (From k In Me.UkoloveListky
                    Select k).Sum(Function(x) x.CenaSpolu)
        End Get
    End Property

    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PraceBezRezie", "Práce (bez réžie)")>
    Public ReadOnly Property PraceBezRezie As Decimal
        Get
            ' Sums the plain ticket price Cena, without overheads.
            Return (From k In Me.UkoloveListky
                    Select k).Sum(Function(x) x.Cena)
        End Get
    End Property

    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "OPN", "OPN")>
    Public ReadOnly Property OPN As Decimal
        Get
            Return (From k In Me.UkoloveListky
                    Select k).Sum(Function(x) x.ReziaOPN)
        End Get
    End Property

    <ShowInGrid(InGrid:=InGrid.Áno)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VR", "VR")>
    Public ReadOnly Property VR As Decimal
        Get
            Return (From k In Me.UkoloveListky
                    Select k).Sum(Function(x) x.ReziaVR)
        End Get
    End Property


#End Region


#Region " Tlaceove zostavy "

    <VisibleForReport> Public ReadOnly Property EanSprievodkaPrijemVP As String
        Get
            ' The four barcode properties differ only in which counterpart document type of Typ
            ' they use and in the suffix passed to EanSprievodkaCore.
            Return EanSprievodkaCore(Typ?.protiTypCP_Obj, "VP")
        End Get
    End Property

    <VisibleForReport> Public ReadOnly Property EanSprievodkaVydajVP As String
        Get
            Return EanSprievodkaCore(Typ?.ProtiTypObjFa, "VP")
        End Get
    End Property

    <VisibleForReport> Public ReadOnly Property EanSprievodkaPrijemHV As String
        Get
            Return EanSprievodkaCore(Typ?.protiTypCP_Obj, "NV")
        End Get
    End Property

    <VisibleForReport> Public ReadOnly Property EanSprievodkaVydajPrevod As String
        Get
            Return EanSprievodkaCore(Typ?.ProtiTypCP_Fa, "VP")
        End Get
    End Property

    Private Function EanSprievodkaCore(ByVal pDokladTyp As tDokladTyp, pTyp As String) As String
        ' Thirteen zeros are returned whenever no counterpart document type or no mapping record
        ' exists.
        Const Nulovy As String = "0000000000000"
        If pDokladTyp Is Nothing Then Return Nulovy

        ' Finds the mapping record whose TypDokladu equals the counterpart document type's Kod.
        Dim typDokladu As tDorraTixTypDokladu = Uow.FindObject(Of tDorraTixTypDokladu)(CriteriaOperator.Parse($"{NameOf(tDorraTixTypDokladu.TypDokladu)} = ?", pDokladTyp.Kod))

        If typDokladu Is Nothing Then Return Nulovy

        ' Example: a mapping Kod of "PR", suffix "VP" and Cislo 1234 give "PR/VP|1234".
        Return $"{typDokladu.Kod}/{pTyp}|{Me.Cislo}"
    End Function

#End Region

#Region " Collections - changed "
    Private Sub ZmenaZretazenejKolekcieVP(sender As Object, e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        ' Adding or removing an item flags the order itself as modified, so the header is saved
        ' and recalculated even when only items changed.
        If TypeOf e.ChangedObject Is tVyrobnyPrikazPol Then
            If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
                Me.SetModified()
            End If

            If e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then
                Me.SetModified()
            End If
        End If
    End Sub
#End Region

#Region " Clone "
    ''' <summary>
    ''' Pushes this order into the next accounting year's database and commits there in a separate
    ''' unit of work. It never runs for Rallevik, and it does nothing if no next year exists.
    ''' </summary>
    Private Sub AktualizujKlon()
        ' The carry-over stops right here under Rallevik.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then Exit Sub

        Dim suffixName As String = String.Empty
        Dim bolZostavaVyrobit As Boolean
        Dim res As New List(Of String)
        Dim VpClon As tVyrobnyPrikaz

        Dim uow As UnitOfWorkEcoSun

        ' For a calendar year, the next year is the start year plus one. Otherwise it is looked up
        ' from the year table, and the method stops if no next year exists.
        If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            Dim NasledujucioROK As Integer = AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year + 1
            uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, NasledujucioROK, eAplikaciaTyp.Vyroba, "1")
        Else
            Dim appRok As AppRok = AplikaciaDataEcoSun.ROTDict.NasledujuciRok(AplikaciaDataEcoSun.ROT.AppRok)
            If appRok Is Nothing Then Exit Sub
            uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, appRok.Rok, eAplikaciaTyp.Vyroba, "1")
        End If

        If uow IsNot Nothing Then
            ' The clone is made from this unit of work into the next year's unit of work.
            VpClon = CType(ClonerHelper.CloneRocna(bolZostavaVyrobit, res, Me.Uow, Me, uow, suffixName), tVyrobnyPrikaz)
            If VpClon IsNot Nothing Then
                ' Stamping the current year as ZdrojovyRok marks the clone as carried in;
                ' PrepocitajZaradeny and OnSaved then treat it as such.
                VpClon.ZdrojovyRok = Me.Uow.AplikaciaData.ROT.AppRok.Rok

                ' A deleted order also deletes its clone, so the deletion is carried into the next
                ' year.
                If Me.IsDeleted Then
                    VpClon.Delete()
                End If

                ' The clone's changes are committed in the next year's unit of work, independent
                ' of the current one.
                uow.CommitChanges()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves the next year the same way as AktualizujKlon and finds the clone by this order's
    ''' Oid; nothing is modified or committed.
    ''' </summary>
    Public Function BolKlonZaradeny() As Boolean
        Dim VpClon As tVyrobnyPrikaz
        Dim uow As UnitOfWorkEcoSun

        If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            Dim NasledujucioROK As Integer = AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year + 1
            uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, NasledujucioROK, eAplikaciaTyp.Vyroba, "1")
        Else
            Dim appRok As AppRok = AplikaciaDataEcoSun.ROTDict.NasledujuciRok(AplikaciaDataEcoSun.ROT.AppRok)
            ' Returns False when there is no next year, no unit of work for it, or no clone with
            ' the same Oid.
            If appRok Is Nothing Then Return False
            uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, appRok.Rok, eAplikaciaTyp.Vyroba, "1")
        End If

        If uow IsNot Nothing Then
            VpClon = uow.FindObjectByOid(Of tVyrobnyPrikaz)(Me.Oid, False)
            If VpClon IsNot Nothing Then Return VpClon.Zaradeny
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only for Rallevik and only on deletion: clears Preneseny on the source-year order, so it no
    ''' longer counts as carried over.
    ''' </summary>
    Private Sub AktualizujZdrojKlonu()
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then

            If Me.IsDeleted Then
                Dim roc = Me.ZdrojovyRok
                Dim uow As UnitOfWorkEcoSun

                Dim myROT As AppRok = Nothing
                ' Non-calendar years found in the table are opened by their string key; otherwise
                ' ZdrojovyRok is converted with CInt, which throws if the text is not numeric.
                If AplikaciaDataEcoSun.ROTDict.HlavneRoky.TryGetValue(roc, myROT) AndAlso Not myROT.JeKalendarny Then
                    uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, roc, eAplikaciaTyp.Vyroba, "1")
                Else
                    uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, CInt(roc), eAplikaciaTyp.Vyroba, "1")
                End If

                ' The source-year record is found by the same Oid as this clone.
                Dim vyrobnyPrikaz As tVyrobnyPrikaz = uow.FindObjectByOid(Of tVyrobnyPrikaz)(Me.Oid, False)

                If vyrobnyPrikaz IsNot Nothing Then
                    ' Only Preneseny is changed, and the change is committed in the source year's
                    ' own unit of work.
                    vyrobnyPrikaz.Preneseny = False
                    uow.CommitChanges()
                End If
            End If
        End If
    End Sub
#End Region

#Region " OnDelete "
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()

        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        ' Only tickets of Typ 0 are in this collection, so only those are deleted together with
        ' the order; nothing is deleted when application logic is off.
        Me.Uow.Delete(Me.UkoloveListky)
    End Sub
#End Region

#Region " Overrides "

    ''' <summary> Vyrobne polozky maju zaporne mnozstvo a nastaveny Korekcia_mj. V niektorych situaciach je treba aj takyto doklad zmazat </summary>
    Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean
        ' Returns the Rallevik switch itself, so this answers True only under that setting.
        Return AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik
    End Function

#End Region
End Class
