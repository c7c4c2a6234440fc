' Extends the stock card with period balance columns, lazily built collections of related records,
' copy routines and computed price properties. The period columns PocHodnSklad09 to 12 and
' PocHodnSkladB01 to B12 are read-only aliases over persisted A_/B_Hodnota fields. The
' related-record collections are built once per object from the session, filtered by this card's
' Oid. The instance Kopia overloads clone the card, zero its stock and booking state, and
' optionally drop purchase prices. The shared Kopia_KopirovatDoSkladu builds a fresh card of the
' right subclass for a catalog and warehouse, pulling the 8 price levels from the catalog into the
' card when the target warehouse is Neviazany. The price properties return 0 when no catalog is
' set and otherwise delegate to the Daj* price methods.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

    ''' <summary>
    ''' Each column is one slot behind its persisted field: PocHodnSklad09 reads A_Hodnota08, and
    ''' likewise through PocHodnSklad12 reading A_Hodnota11. EvaluateAlias looks the expression up
    ''' by property name, so the string passed must equal the property name exactly.
    ''' </summary>
    <ShowInGrid>
    <PersistentAlias("A_Hodnota08")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSklad09", "Poč.hodnota 09")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSklad09 As Decimal
        Get
            Return EvaluateAlias("PocHodnSklad09")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("A_Hodnota09")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSklad10", "Poč.hodnota 10")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSklad10 As Decimal
        Get
            Return EvaluateAlias("PocHodnSklad10")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("A_Hodnota10")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSklad11", "Poč.hodnota 11")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSklad11 As Decimal
        Get
            Return EvaluateAlias("PocHodnSklad11")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("A_Hodnota11")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSklad12", "Poč.hodnota 12")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSklad12 As Decimal
        Get
            Return EvaluateAlias("PocHodnSklad12")
        End Get
    End Property

    ''' <summary>
    ''' The B series follows the same one-slot offset: PocHodnSkladB01 reads B_Hodnota00, and so on
    ''' through PocHodnSkladB12 reading B_Hodnota11.
    ''' </summary>
    <ShowInGrid>
    <PersistentAlias("B_Hodnota00")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB01", "Poč.hodnota B 01")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB01 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB01")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota01")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB02", "Poč.hodnota B 02")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB02 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB02")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota02")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB03", "Poč.hodnota B 03")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB03 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB03")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota03")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB04", "Poč.hodnota B 04")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB04 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB04")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota04")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB05", "Poč.hodnota B 05")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB05 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB05")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota05")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB06", "Poč.hodnota B 06")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB06 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB06")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota06")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB07", "Poč.hodnota B 07")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB07 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB07")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota07")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB08", "Poč.hodnota B 08")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB08 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB08")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota08")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB09", "Poč.hodnota B 09")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB09 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB09")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota09")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB10", "Poč.hodnota B 10")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB10 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB10")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota10")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB11", "Poč.hodnota B 11")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB11 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB11")
        End Get
    End Property

    <ShowInGrid>
    <PersistentAlias("B_Hodnota11")>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB12", "Poč.hodnota B 12")>
    <GroupField("Stav|Počiatočný stav")>
    Public ReadOnly Property PocHodnSkladB12 As Decimal
        Get
            Return EvaluateAlias("PocHodnSkladB12")
        End Get
    End Property

    <ShowInGrid>
    <GroupField("Výroba")>
    Public ReadOnly Property MozneVyrobitLiberty As Decimal
        Get
            ' Only Výrobok cards have components; every other type returns 0 without touching the
            ' database.
            If Typ <> eTypKarty.Výrobok Then
                Return 0
            Else
                ' Runs a query on each read and takes the stock (Stav) of the component from the
                ' first komponentar row that is flagged HlavnyKomponent and points at this card as
                ' Vyrobok. With no such row, FirstOrDefault yields 0. With several such rows, the
                ' query gives no order, so which one wins is not fixed.
                Return (From k In Uow.Query(Of tKomponentar)() Where k.HlavnyKomponent And k.Vyrobok.Oid = Oid Select k.Komponent.Stav).FirstOrDefault()
            End If
        End Get
    End Property

    Public ReadOnly Property StavyPripadov As XPCollectionSun(Of tKartaStavPripad)
        Get
            ' While XPO is loading the object the collection is not built and callers get Nothing.
            ' On first later access it is created in the card's own Uow and cached in the backing
            ' field, so every later read returns the same instance.
            If IsLoading Then Return Nothing
            If _StavyPripadov Is Nothing Then
                _StavyPripadov = New XPCollectionSun(Of tKartaStavPripad)(Uow, CriteriaOperator.Parse("Karta.Oid=?", Oid))
            End If
            Return _StavyPripadov
        End Get
    End Property

    Public ReadOnly Property StavyOrganizacie As XPCollectionSun(Of tKartaStavOrganizacia)
        Get
            If IsLoading Then Return Nothing
            If _StavyOrganizacie Is Nothing Then
                ' Same lazy pattern as StavyPripadov, filtered on the Karta reference of the
                ' organization state rows.
                _StavyOrganizacie = New XPCollectionSun(Of tKartaStavOrganizacia)(Uow, CriteriaOperator.Parse("Karta.Oid=?", Oid))
            End If
            Return _StavyOrganizacie
        End Get
    End Property

    Public ReadOnly Property StavyVyrobnyPrikaz As XPCollectionSun(Of tKartaStavVyrobnyPrikaz)
        Get
            If IsLoading Then Return Nothing
            If _StavyVyrobnyPrikaz Is Nothing Then
                ' Same lazy pattern, for production-order state rows of this card.
                _StavyVyrobnyPrikaz = New XPCollectionSun(Of tKartaStavVyrobnyPrikaz)(Uow, CriteriaOperator.Parse("Karta.Oid=?", Oid))
            End If
            Return _StavyVyrobnyPrikaz
        End Get
    End Property

    Public ReadOnly Property StavySarze As XPCollectionSun(Of tKartaStavSarza)
        Get
            If IsLoading Then Return Nothing
            If _StavySarze Is Nothing Then
                ' Same lazy pattern, for batch state rows of this card.
                _StavySarze = New XPCollectionSun(Of tKartaStavSarza)(Uow, CriteriaOperator.Parse("Karta.Oid=?", Oid))
            End If
            Return _StavySarze
        End Get
    End Property

    Public ReadOnly Property StavySkladovePozicie As XPCollectionSun(Of tKartaStavPozicia)
        Get
            If IsLoading Then Return Nothing
            If _StavySkladovePozicie Is Nothing Then
                ' Same lazy pattern, for warehouse-position state rows of this card.
                _StavySkladovePozicie = New XPCollectionSun(Of tKartaStavPozicia)(Uow, CriteriaOperator.Parse("Karta.Oid=?", Oid))
            End If
            Return _StavySkladovePozicie
        End Get
    End Property

    Public ReadOnly Property CenovePonuky As XPCollectionSun(Of tPolCPCD)
        Get
            If IsLoading Then Return Nothing
            If _CenovePonuky Is Nothing Then
                ' Quote/price-offer items reference the card through SkladKarta rather than Karta,
                ' so the criterion differs from the state collections above.
                _CenovePonuky = New XPCollectionSun(Of tPolCPCD)(Uow, CriteriaOperator.Parse("SkladKarta.Oid=?", Oid))
            End If
            Return _CenovePonuky
        End Get
    End Property

    Public ReadOnly Property VyrobnePrikazy As XPCollectionSun(Of tVyrobnyPrikazPol)
        Get
            If IsLoading Then Return Nothing
            If _VyrobnePrikazy Is Nothing Then
                ' Production-order items are likewise matched through their SkladKarta member.
                _VyrobnePrikazy = New XPCollectionSun(Of tVyrobnyPrikazPol)(Uow, CriteriaOperator.Parse("SkladKarta.Oid=?", Oid))
            End If
            Return _VyrobnePrikazy
        End Get
    End Property

    Public Sub PrepocetMarzeNaSkladoch()
        ' Recomputes the margin on every stock card of this card's catalog, one VypocetMarze call
        ' per card, including this card when it is in that list.
        For Each sk As tKarta In Katalog.SkladoveKarty
            sk.VypocetMarze()
        Next
    End Sub

    ''' <summary>
    ''' Skladová pozícia pre skladovú kartu.
    ''' </summary>
    ''' <value>Objekt reprezentujúci skladovú pozíciu.</value>
    ''' <returns>Objekt reprezentujúci skladovú pozíciu.</returns>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "SkladovaPozicia", "Pozícia v sklade")>
    <HromadnaZmenaPovolena("Nazov")>
    Public Property SkladovaPozicia As tSkladovaPozicia
        Get
            Return _SkladovaPozicia
        End Get
        Set(value As tSkladovaPozicia)
            ' SetPropertyValue stores the value in the backing field and raises XPO change
            ' notification, so the change is tracked and saved with the Uow.
            SetPropertyValue(Of tSkladovaPozicia)("SkladovaPozicia", _SkladovaPozicia, value)
        End Set
    End Property

    ''' <summary>
    ''' Druhá skladová pozícia pre skladovú kartu.
    ''' </summary>
    ''' <value>Objekt reprezentujúci skladovú pozíciu.</value>
    ''' <returns>Objekt reprezentujúci skladovú pozíciu.</returns>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "SkladovaPozicia2", "2. Pozícia v sklade")>
    <HromadnaZmenaPovolena("Nazov")>
    Public Property SkladovaPozicia2 As tSkladovaPozicia
        Get
            Return _SkladovaPozicia2
        End Get
        Set(value As tSkladovaPozicia)
            ' Second position, stored and tracked the same way as SkladovaPozicia.
            SetPropertyValue(Of tSkladovaPozicia)("SkladovaPozicia2", _SkladovaPozicia2, value)
        End Set
    End Property

    Public Property ImportovanaVFP As Boolean
        Get
            Return _importovanaVFP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ImportovanaVFP", _importovanaVFP, value)
        End Set
    End Property

    Public ReadOnly Property Skladova As Boolean
        Get
            ' Packaging (Obal) counts as stock-keeping together with Skladová. Like Neskladova and
            ' Komisna below, this property reads the catalog's Charakter, so it expects Katalog to
            ' be set.
            Return Katalog.Charakter = eCharakterKarty.Skladová Or Katalog.Charakter = eCharakterKarty.Obal
        End Get
    End Property

    Public ReadOnly Property Neskladova As Boolean
        Get
            Return Katalog.Charakter = eCharakterKarty.Neskladová
        End Get
    End Property

    Public ReadOnly Property Komisna As Boolean
        Get
            Return Katalog.Charakter = eCharakterKarty.Komis
        End Get
    End Property

#Region " Typ Karty "
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' For item objects that reference this card, the referencing member is cleared directly
        ' and reference checking on that item is switched off before the base class handles the
        ' rest.
        If TypeOf theObject Is tPol Then
            ClearMemberValue(theObject, member)
            CType(theObject, tPol).KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

    Public Overrides Function Kopia() As XPObjectObneDor
        ' The parameterless copy also clones the catalog, so the new card gets its own catalog,
        ' keeps the same warehouse, and is stamped with the current time as its date of
        ' introduction.
        Dim pKatalog As tKatalog = Katalog.Kopia()
        Dim pKarta As tKarta = Kopia(pKatalog, Sklad)
        pKarta.DatumZavedenia = Now
        Return pKarta
    End Function

    Public Overloads Function Kopia(ByVal pExistujuciKatalog As tKatalog, ByVal pSklad As tSklad) As XPObjectObneDor
        ' The base copy produces the clone. Catalog and warehouse are then replaced with the ones
        ' passed in, which may be the original catalog.
        Dim pKarta As tKarta = MyBase.Kopia
        pKarta.Katalog = pExistujuciKatalog
        pKarta.Sklad = pSklad
        ' If the clone still points at the same FIFO object as the source, it gets a fresh
        ' tKartaFifo in this Uow, so the two cards do not share FIFO data.
        If pKarta.Fifo IsNot Nothing And pKarta.Fifo Is Fifo Then pKarta.Fifo = New tKartaFifo(Uow)

        ' Controlled by the global Oasis setting: when purchase prices are not to be carried over,
        ' all six purchase price fields are set to 0 and their validity is cleared.
        If Not CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PriKopiiKartyPreniestNakupneCeny Then
            pKarta.CenaNakupSDph = 0
            pKarta.CenaNakupBezDph = 0
            pKarta.CenaNakupBezDphOn = 0
            pKarta.CenaNakupCm = 0
            pKarta.CenaNakupSDphS = 0
            pKarta.CenaNakupBezDphS = 0
            pKarta.PlatnostCenaNakup = Nothing
        End If

        ' The copy must start with empty stock, reservations and period values.
        VynulujKopiu(pKarta)

        ' For a summary (Sumarny) catalog, VariantZapisuj is called on the clone. Each card in its
        ' Varianty is then zeroed, detached from the catalog and has application logic switched
        ' off, and the whole Varianty collection is deleted in the Uow. Plain Variant catalogs
        ' need no extra handling.
        Select Case pKarta.Katalog.VariantTyp
            Case tKatalog.eVariantTyp.Sumarny
                pKarta.VariantZapisuj()
                For Each varKarta As tKarta In pKarta.Varianty
                    VynulujKopiu(varKarta)
                    varKarta.Katalog = Nothing
                    varKarta.AplikacnaLogikaVypnuta = True
                Next
                Uow.Delete(pKarta.Varianty)
            Case tKatalog.eVariantTyp.Variant
        End Select

        ' Marks the new card as manually changed.
        pKarta.MaZmenyManualne = True
        Return pKarta
    End Function

    ''' <summary>
    ''' Convenience overload that zeroes this card's own state.
    ''' </summary>
    Private Sub VynulujKopiu()
        VynulujKopiu(Me)
    End Sub

    Private Sub VynulujKopiu(pKarta As tKarta)
        ' VynulujStav runs first. The listed fields, including the opening period values
        ' A_Hodnota00 and B_Hodnota00, are then forced to 0 explicitly.
        pKarta.VynulujStav()
        pKarta.Stav00 = 0
        pKarta.VydajDenny = 0
        pKarta.Rezervovane = 0
        pKarta.VolneObjd = 0
        pKarta.Kontrahovane = 0
        pKarta.A_Hodnota00 = 0
        pKarta.B_Hodnota00 = 0
    End Sub

    ''' <summary>
    ''' Vytvorenie novej skladovej karty kopírovaním aktuálnej karty.
    ''' Nová karta dostane nový unikátny kód produktu na základe nastavení, ale všetky ostatné udaje zostávajú zhodné 
    ''' Stavové premenné sa vynulujú na nulu
    ''' </summary>
    ''' <param name="pSklad">Cieľový sklad novej karty</param>
    Public Function Kopia_KopirovatDoSkladu(ByVal pSklad As tSklad) As tKarta
        ' Unlike the parameterless Kopia, this one keeps the current catalog and only moves the
        ' copy to pSklad.
        If pSklad Is Nothing Then Throw New ArgumentNullException("pSklad", "Kópia - Sklad nie je vyplnený")
        Dim pKarta As tKarta = Kopia(Katalog, pSklad)
        ' Catalog prices are copied only when the target warehouse is Neviazany and the source
        ' warehouse is not. If both are Neviazany, the copy keeps the source card's own price
        ' values.
        Dim prenasatCenyZKatalogu As Boolean = pSklad.Neviazany AndAlso Not Sklad.Neviazany
        If prenasatCenyZKatalogu Then Kopia_KopirovatDoSkladu_PrenesCenyZKatalogu(Katalog, pKarta)
        Return pKarta
    End Function

    ''' <summary>
    ''' Vytvorenie novej skladovej karty pre daný katalóg
    ''' Nová karta dostane nový unikátny kód produktu na základe nastavení, ale všetky ostatné udaje zostávajú zhodné 
    ''' Stavové premenné sa vynulujú na nulu
    ''' </summary>
    ''' <param name="pUow">Uow kam bude karta vytvorená</param>
    ''' <param name="pKatalog">Katalóg, ktorý bude prekopírovaný</param>
    ''' <param name="pSklad">Cieľový sklad novej karty</param>
    Public Shared Function Kopia_KopirovatDoSkladu(ByVal pUow As UnitOfWorkEcoSun, ByVal pKatalog As tKatalog, ByVal pSklad As tSklad) As tKarta
        ' Builds a new card rather than cloning one, so no source card is needed. All three
        ' arguments are required.
        If pUow Is Nothing Then Throw New ArgumentNullException("pUow", "Kópia - Uow nie je vyplnené")
        If pKatalog Is Nothing Then Throw New ArgumentNullException("pKatalog", "Kópia - Katalóg nie je vyplnený")
        If pSklad Is Nothing Then Throw New ArgumentNullException("pSklad", "Kópia - Sklad nie je vyplnený")
        Dim pKarta As tKarta
        ' The concrete card class follows the catalog's Charakter. Any value not listed falls back
        ' to a stock card.
        Select Case pKatalog.Charakter
            Case eCharakterKarty.Skladová
                pKarta = New tKartaSkladova(pUow)
            Case eCharakterKarty.Neskladová
                pKarta = New tKartaNeskladova(pUow)
            Case eCharakterKarty.Obal
                pKarta = New tKartaObal(pUow)
            Case eCharakterKarty.Komis
                pKarta = New tKartaKomis(pUow)
            Case Else
                pKarta = New tKartaSkladova(pUow)
        End Select
        ' Application logic is off while the card is filled in and is switched back on just before
        ' returning. If anything in between throws, it stays off on the half-built card.
        pKarta.AplikacnaLogikaVypnuta = True
        ' The catalog is resolved within pUow, so the card and its catalog belong to the same
        ' session.
        pKarta.Katalog = pUow.GetObjectByOid(Of tKatalog)(pKatalog)
        pKarta.Sklad = pSklad
        ' For a variant catalog with a parent, the parent card is looked up as the card of the
        ' parent catalog in the same warehouse. If no such card exists yet, VariantRodic stays
        ' Nothing.
        If pKarta.Katalog?.VariantTyp = tKatalog.eVariantTyp.Variant AndAlso pKarta.Katalog?.VariantRodic IsNot Nothing Then
            pKarta.VariantRodic = pUow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog=? and Sklad=?", pKarta.Katalog.VariantRodic, pSklad))
        End If
        ' The card type is taken from the warehouse setting, not from the catalog.
        pKarta.Typ = pSklad.TypKarty
        ' Catalog prices are copied into the new card exactly when the target warehouse is
        ' Neviazany.
        Dim nePrenasatCenyZKatalogu As Boolean = pSklad.Neviazany
        If nePrenasatCenyZKatalogu Then Kopia_KopirovatDoSkladu_PrenesCenyZKatalogu(pKatalog, pKarta)
        pKarta.AplikacnaLogikaVypnuta = False
        Return pKarta
    End Function

    Private Shared Sub Kopia_KopirovatDoSkladu_PrenesCenyZKatalogu(pKatalog As tKatalog, pKarta As tKarta)
        ' Builds a member name from name, level and suffix, then copies that value by name from
        ' the catalog to the card. For example, level 3 with "CenaBezDph" and suffix "S" copies
        ' CenaBezDph3S. The loop covers levels 1 to 8 and six names per level, 48 members in all,
        ' and each of them must exist on both types.
        Dim prenesCenu = Sub(cislo As Integer, nazov As String, pripona As String)
                             Dim clen As String = nazov & cislo.ToString & pripona
                             pKarta.SetMemberValue(clen, pKatalog.GetMemberValue(clen))
                         End Sub
        For i As Integer = 1 To 8
            prenesCenu(i, "CenaBezDph", "")
            prenesCenu(i, "CenaDph", "")
            prenesCenu(i, "CenaBezDph", "S")
            prenesCenu(i, "CenaDph", "S")
            prenesCenu(i, "PlatnostCeny", "")
            prenesCenu(i, "Prirazka", "")
        Next
    End Sub

    <NonPersistent>
    <ShowInGrid>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnaCena", "Predajná cena")>
    Public ReadOnly Property PlatnaCena As Decimal
        Get
            ' Returning Nothing from a Decimal property yields 0, so a card without a catalog
            ' shows 0 instead of failing in the price lookup.
            If Katalog Is Nothing Then Return Nothing
            Return DajPlatnuCenu()
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnaCenaSDPH", "Predajná cena s DPH")>
    Public ReadOnly Property PlatnaCenaSDPH As Decimal
        Get
            If Katalog Is Nothing Then Return Nothing
            ' Gross selling price, with the same 0 result when there is no catalog.
            Return DajPlatnuCenuS()
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid>
    <FormatField(eFormatField.Cena)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnaCenaBezDPH", "Predajná cena bez DPH")>
    Public ReadOnly Property PlatnaCenaBezDPH As Decimal
        Get
            If Katalog Is Nothing Then Return Nothing
            ' Net selling price, with the same 0 result when there is no catalog.
            Return DajPlatnuCenuBez()
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid>
    <FormatField(eFormatField.Cena)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajlepsiaCena", "Najlepšia cena")>
    Public ReadOnly Property NajlepsiaCena As Decimal
        Get
            If Katalog Is Nothing Then Return Nothing
            ' Best price is looked up among customer-type (Na_zákazníka) price lists.
            Return DajNajlepsiuCenu(tCennik.eTypCennika.Na_zákazníka)
        End Get
    End Property

    <NonPersistent>
    <ShowInGrid>
    <FormatField(eFormatField.CenaNakup)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajlepsiaNakupnaCena", "Najlepšia nákupná cena")>
    Public ReadOnly Property NajlepsiaNakupnaCena As Decimal
        Get
            If Katalog Is Nothing Then Return Nothing
            ' Best purchase price comes from the price list lookup, not from the card's own
            ' purchase price fields.
            Return DajNakupnuCenuZCennika()
        End Get
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VypocetCenySady", "Výpočet ceny sady")>
    <HromadnaZmenaPovolena("")>
    Public Property VypocetCenySady As eVypocetCenySady
        Get
            Return _vypocetCenySady
        End Get
        Set(value As eVypocetCenySady)
            ' Persisted and change-tracked through SetPropertyValue. HromadnaZmenaPovolena allows
            ' it in bulk edits.
            SetPropertyValue(Of eVypocetCenySady)("VypocetCenySady", _vypocetCenySady, value)
        End Set
    End Property

    'Naj cena karty
    <NonPersistent()>
    <ShowInGrid>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajCenaPovod", "Pôvod naj. ceny")>
    Public Property NajCenaPovod As String
        Get
            Return _najCenaPovod
        End Get
        Set(value As String)
            ' NajCenaPovod, NajCenaTyp and NajCenaOid are held only in memory. They are assigned
            ' straight to their fields with no change notification and are lost when the object is
            ' reloaded.
            _najCenaPovod = value
        End Set
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajCenaTyp", "Typ naj. ceny")>
    Public Property NajCenaTyp As Type
        Get
            Return _najCenaTyp
        End Get
        Set(value As Type)
            ' Holds a CLR Type, so it is kept out of the grid and is meaningful only together with
            ' NajCenaOid.
            _najCenaTyp = value
        End Set
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajCenaOid", "Oid naj. ceny")>
    Public Property NajCenaOid As Guid
        Get
            Return _najCenaOid
        End Get
        Set(value As Guid)
            ' Stored as a plain Guid with no reference tracking, so the object it identifies is
            ' not loaded or checked here.
            _najCenaOid = value
        End Set
    End Property

#End Region

End Class
