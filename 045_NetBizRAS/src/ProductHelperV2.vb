' Builds the product export for one web shop of a data environment. GetProducts selects the shop's
' catalog items and cards, preloads their prices into one price object kept on the unit of work,
' and maps each item to a Product with stock, default and foreign-currency prices, customer
' prices, pictures, documents and categories. During a GetProducts call the helper fills instance
' lists: unbound cards, unbound items, stock rows, units and price lists. The per-product methods
' read these lists, so DajKatalog and NastavCenyNaKarte must run before DajProdukt. Items that
' have a card in an unbound export warehouse are priced from that card instead of from the catalog
' item. The other public methods return one item's picture, document or HTML note, or just the
' exported item ids.
Imports System.Web
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.DataFenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.DataFenrevel
Imports ObneDor.EcoSunApi
Imports BRASCore
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports System.IO
Imports DevExpress.Xpo.DB
Imports System.Security.Policy
Imports Newtonsoft.Json.Linq
Imports ObneDor.EcoSun.Data.Fenrevel.TdsFenrevel
''' <summary>
''' Each GetProducts call overwrites the list fields below, so the per-product methods see only the
''' data of the latest call.
''' </summary>
Public Class ProductHelperV2

    ''' <summary>
    ''' Data environment id given to the constructor; dp resolves it on first use.
    ''' </summary>
    Dim DpId As String


    Public Sub New(id As String)
        DpId = id
    End Sub

    ''' <summary>
    ''' Cards in unbound export warehouses for the selected items, set by DajKatalog; NaplnCeny
    ''' searches it for the card that supplies an unbound item's price.
    ''' </summary>
    Private zoznamNeviazanychSklKariet As List(Of tKarta)
    ''' <summary>
    ''' Distinct catalog items of those cards; GetProducts produces each of them through the unbound
    ''' path, and DajKatalog keeps them out of the regular list.
    ''' </summary>
    Private zoznamNeviazanychKatalog As List(Of tKatalog)
    ''' <summary>
    ''' Units of the regular items, appended slice by slice in DajKatalog; GetProducts reads
    ''' packaging references from it and DajObalDefaultCenuBezDPH looks up deposit packaging in it.
    ''' </summary>
    Private zoznamMJPV As List(Of tMjPV)
    ''' <summary>
    ''' Price list ids and kinds loaded at the start of GetProducts; DajDefaultPriceType looks up
    ''' the kind of the price list a price came from.
    ''' </summary>
    Private zoznamCennikov As List(Of CennikHlp)
    ''' <summary>
    ''' One row per card in any export warehouse, tagged with its catalog id; NaplnZoznamSklKariet
    ''' hands out the rows of one item.
    ''' </summary>
    Dim ZoznamProductStock As List(Of ProductStock)
    Dim ZoznamVariantov As List(Of ProductVariant)
    ''' <summary>
    ''' Rounding mode copied from the settings by every NastavCenyNaKarte call; until the first call
    ''' ZaokruhliCenu sees the enum's default value.
    ''' </summary>
    Dim Zaokruhlenie As eZaokruhlenie
    ''' <summary>
    ''' Created in GetProducts once prices are preloaded; NaplnZoznamZakaznickychCien asks it for
    ''' the customer prices of each item.
    ''' </summary>
    Dim CenyStav As clsCenyStav2



    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            ' Built on first use and then reused by every unit of work this instance opens.
            If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData()
            Return _aplikaciaData
        End Get
    End Property

    Dim _dp As DatoveProstredie

    Public ReadOnly Property dp As DatoveProstredie
        Get
            ' Resolved once per instance from DpId.
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
            Return _dp
        End Get
    End Property


    ''' <summary>
    ''' Foreign-currency price levels with their currency, never including the shop's primary level;
    ''' GetProducts replaces it through DajHladinyCudzieMeny.
    ''' </summary>
    Friend HladinyCM As New Dictionary(Of eCenoveHladiny, tMena)

    Private _aplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Global settings read and reloaded by GetProducts.
    ''' </summary>
    Friend GlobalOasis As tNastaveniaOasisGlobal


    ''' <summary>
    ''' Returns the shop's products. When Oids is given, only those items are returned; otherwise,
    ''' when pOid is not empty, only that item; otherwise all exported items. Items priced from
    ''' unbound cards come first in the list, then the regular items.
    ''' </summary>
    Public Function GetProducts(pOid As Guid, Optional Oids As List(Of Guid) = Nothing) As List(Of Product)

        Dim zoznamProduktov As New List(Of Product)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)

            'zoznam predvolieb---------------------------
            zoznamCennikov = (From c In uow.Query(Of tCennik) Select New CennikHlp() With {.Oid = c.Oid, .DruhCeny = c.DruhCeny}).ToList()
            'nastavenia z adminu
            GlobalOasis = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis


            ' Reload failures are swallowed; the settings are then used as already loaded.
            Try
                GlobalOasis.DeepReload(False)
            Catch ex As Exception

            End Try


            Dim StopkyCasov = New Stopwatch
            ' Must be a fresh list before DajKatalog, which only appends units and would otherwise
            ' keep those of an earlier call.
            zoznamMJPV = New List(Of tMjPV)

            'Produkty
            'Karty z katalogu -- querry
            Dim iqKatalog = DajKatalog(pOid, Oids, uow)

            'prefetchovanie poloziek v kataloge-------
            Dim KatalogPrefetch As New XPCollectionSun(Of tKatalog)(uow, iqKatalog)
            ' Loads the HTML note of all regular items in one prefetch; DajProdukt reads
            ' PoznamkaHtml of every item to set HasHtmlDescription.
            KatalogPrefetch.PreFetch("PoznamkaHtml")
            'prefetchovanie poloziek v kartach vlastne bez katalogu----
            Dim NeviazanyPrefetch As New XPCollectionSun(Of tKatalog)(uow, zoznamNeviazanychKatalog)
            ' Same prefetch for the items that are priced from unbound cards.
            NeviazanyPrefetch.PreFetch("PoznamkaHtml")

            Dim OidsDoKat As List(Of Guid) = iqKatalog.Select(Function(k) k.Oid).ToList()
            Dim OidsDoNeviazanych As List(Of Guid) = NeviazanyPrefetch.Select(Function(k) k.Oid).ToList()
            Dim tmpOidsKarta As List(Of Guid) = zoznamNeviazanychSklKariet.Select(Function(k) k.Oid).ToList()
            ' Packaging items referenced by units; deposit prices need their prices, so they join
            ' the catalog price preload.
            Dim OidDospodinka As List(Of Guid) = zoznamMJPV.Where(Function(k) k.Obal IsNot Nothing).Select(Function(k) k.Obal.Oid).ToList()


            OidsDoKat.AddRange(OidsDoNeviazanych)
            ' Drops packaging ids that are already regular or unbound items, so no id is preloaded
            ' twice. Regular and unbound ids never overlap, because DajKatalog removes the unbound
            ' ones from the regular list.
            OidDospodinka = OidDospodinka.Except(OidsDoKat).ToList()
            OidsDoKat.AddRange(OidDospodinka)

            ' Creates a new price object at the shop's primary level. It preloads catalog prices
            ' for OidsDoKat and card prices for the unbound cards, and it is stored on the unit of
            ' work, where every price helper reads it.
            NastavCenyNaKarte(uow, dp.WebObchod.KartyExpCena, True, OidsDoKat, tmpOidsKarta)

            ' Empty when no other level has both a price character and a currency. CenyStav,
            ' created next, is built after the price object is on the unit of work.
            HladinyCM = DajHladinyCudzieMeny(uow)
            'prefetch ceny bez duplikovania
            CenyStav = New clsCenyStav2(Me, uow)

            'vlozenie neviazanych
            If zoznamNeviazanychKatalog IsNot Nothing Then
                ' Mapped with neviazana True, so the default price comes from one of the item's
                ' unbound cards.
                For Each NeviazanyKatalog As tKatalog In zoznamNeviazanychKatalog
                    Dim p = DajProdukt(NeviazanyKatalog, uow, True)

                    If p Is Nothing = False Then zoznamProduktov.Add(p)
                Next
            End If


            'vlozenie katalogov
            If iqKatalog IsNot Nothing Then
                ' Regular items are priced from the catalog item, or from the variant parent for a
                ' variant.
                For Each katalog As tKatalog In iqKatalog

                    Dim p = DajProdukt(katalog, uow)

                    If p Is Nothing = False Then zoznamProduktov.Add(p)
                Next
            End If


        End Using

        Return zoznamProduktov

    End Function
    ''' <summary>
    ''' Returns distinct ids of top-level exported items: the shop's items without a variant parent,
    ''' plus the items of cards in unbound export warehouses. Unlike DajKatalog, it leaves out
    ''' variants.
    ''' </summary>
    Public Function GetProductOids() As List(Of Guid)

        Dim zoznamProduktov As New List(Of Guid)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            zoznamProduktov = DajKatalogOid(uow)
        End Using

        Return zoznamProduktov

    End Function

    Private Function DajKatalogOid(uow As UnitOfWorkEcoSun) As List(Of Guid)
        Dim OidList As New List(Of Guid)

        ' Export warehouses are those whose id text is contained in the shop's KartyExpSklady.
        Dim zoznamSkladoveKarty As List(Of tSklad) = (From skl In uow.Query(Of tSklad) Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) Select skl).ToList
        Dim zoznamNeviazanychSkladov As List(Of tSklad) = (From s In zoznamSkladoveKarty Where s.Neviazany Select s).ToList()

        Dim iqKarta = (From o In uow.Query(Of tKarta) Where zoznamNeviazanychSkladov.Contains(o.Sklad) _
                       And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) _
                       And o.Katalog.VariantRodic Is Nothing)


        Dim iqKatalog = (From o In uow.Query(Of tKatalog) Where o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString) _
                         And o.VariantRodic Is Nothing)

        Dim vOidKatNaKarte = (From o In iqKarta Select o.Katalog.Oid).Distinct().ToList()
        Dim vOidKatalogy = (From o In iqKatalog Select o.Oid).ToList()

        OidList.AddRange(vOidKatNaKarte)
        OidList.AddRange(vOidKatalogy)

        ' An item that is both listed for the shop and on an unbound card appears once.
        OidList = OidList.Distinct().ToList()

        Return OidList

    End Function

    ''' <summary>
    ''' Sets the instance lists for unbound cards, unbound items, stock rows and units, and returns
    ''' the regular items to price from the catalog. Oids takes precedence over lOid: Oids {A,B}
    ''' with lOid C gives A and B only. Oids Nothing with lOid C gives C only. Oids Nothing with an
    ''' empty lOid applies no id filter.
    ''' </summary>
    Private Function DajKatalog(lOid As Guid, Oids As List(Of Guid), uow As UnitOfWorkEcoSun) As List(Of tKatalog)

        Dim zoznamKatalogu As New List(Of tKatalog)

        'zoznam skladov na ktorych sa nachadzaju karty z Fenrevel, karty ktore budu na predaj
        Dim zoznamSkladoveKarty As List(Of tSklad) = (From skl In uow.Query(Of tSklad) _
                                                      Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) _
                                                      Select skl).ToList
        'zoznam neviazanych, ktore maju jednu kartu z katalogu
        Dim zoznamNeviazanychSkladov As List(Of tSklad) = (From s In zoznamSkladoveKarty Where s.Neviazany Select s).ToList()

        'hlavny produkt kde je VariantRodic null
        'jeden produkt s variantami
        'karty nemaju varianty

        Dim iqKarta = (From o In uow.Query(Of tKarta) Where zoznamNeviazanychSkladov.Contains(o.Sklad) _
                       And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) Select o)
        ' All cards of exported items in any export warehouse, bound or unbound; they feed only
        ' the stock rows.
        Dim iqKarta1 = (From o In uow.Query(Of tKarta) Where zoznamSkladoveKarty.Contains(o.Sklad) _
                        And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString))


        ' Includes variants. An item qualifies when it is enabled for this shop itself, or when
        ' its variant parent is web-enabled and the item itself lists the shop.
        Dim iqKatalog = (From o In uow.Query(Of tKatalog) Where (o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)) _
                               Or (o.VariantRodic.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)))


        If Oids IsNot Nothing Then
            iqKarta = iqKarta.Where(Function(x) Oids.Contains(x.Katalog.Oid))
            iqKarta1 = iqKarta1.Where(Function(x) Oids.Contains(x.Katalog.Oid))
            iqKatalog = iqKatalog.Where(Function(x) Oids.Contains(x.Oid))
        ElseIf lOid.IsNotEmpty Then
            iqKarta = iqKarta.Where(Function(x) x.Katalog.Oid = lOid)
            iqKarta1 = iqKarta1.Where(Function(x) x.Katalog.Oid = lOid)
            iqKatalog = iqKatalog.Where(Function(x) x.Oid = lOid)
        End If

        ' Materialised once, because NaplnCeny searches it for every unbound product.
        zoznamNeviazanychSklKariet = (From o In iqKarta Select o).ToList

        'iba co to je jeden produkt
        zoznamNeviazanychKatalog = (From o In zoznamNeviazanychSklKariet Select o.Katalog).Distinct().ToList()

        ' Each row carries the warehouse number, available and actual stock, whether the warehouse
        ' is unbound, and the card's validity.
        ZoznamProductStock = (From o In iqKarta1 Select New ProductStock With
           {
               .Katalog = o.Katalog.Oid,
               .WarehouseCode = o.Sklad.Cislo,
               .Disposable = o.DisponibilnyStav,
               .Real = o.Stav,
               .Neviazany = o.Sklad.Neviazany,
               .ProductValidity = o.PlatnostKarty
           }).ToList()


        'Varianty--------------------------------------
        'pred dodelanim trunc vo vypocte pre MySql
        Dim lOidList = (From o In iqKatalog Select o.Oid).ToList()

        ' Items with an unbound card are removed from the regular ids, so each item is produced
        ' once, through the unbound path.
        Dim zoznamVariantVet As List(Of Guid) = (From o In zoznamNeviazanychKatalog Select o.Oid).ToList

        Dim OidsToExcept = lOidList.Except(zoznamVariantVet).ToList()


        Dim zoznamProduktov As List(Of tKatalog)
        Dim zoznamMJ As List(Of tMjPV)

        Dim ikrok = 1
        Do
            ' Takes the ids in slices of 2000, so each Contains list sent to the database holds at
            ' most that many values. Example: 4500 ids give slices of 2000, 2000 and 500; the
            ' fourth pass gets an empty slice and leaves the loop.
            Dim olList = OidsToExcept.Select(Function(o) o).Skip((ikrok - 1) * 2000).Take(2000).ToList()
            If olList.Count = 0 Then Exit Do

            Dim iqKatalog1 = From o In uow.Query(Of tKatalog) Where
                    olList.Contains(o.Oid) Select o


            zoznamProduktov = iqKatalog1.ToList()

            ' Units of the same slice are appended, so zoznamMJPV holds units of regular items
            ' only.
            zoznamMJ = (From m In uow.Query(Of tMjPV) Where olList.Contains(m.Katalog.Oid) Select m).ToList()

            zoznamKatalogu.AddRange(zoznamProduktov)
            zoznamMJPV.AddRange(zoznamMJ)

            ikrok = ikrok + 1
            ' Upper bound on passes; the empty slice ends the loop first for any realistic id
            ' count.
            If ikrok > 10000000 Then
                Exit Do
            End If
        Loop


        Return zoznamKatalogu

    End Function

    ''' <summary>
    ''' Variant of DajKatalog without an id list and without loading units. With an empty lOid it
    ''' covers the whole shop. Otherwise it handles only lOid: it takes the item's cards from
    ''' unbound warehouses without checking the shop, and builds stock rows from all its cards
    ''' without the Neviazany flag.
    ''' </summary>
    Private Function DajKatalogOld(lOid As Guid, uow As UnitOfWorkEcoSun) As List(Of tKatalog)


        Dim zoznamKatalogu As New List(Of tKatalog)

        'zoznam skladov na ktorych sa nachadzaju karty z Fenrevel, karty ktore budu na predaj
        Dim zoznamSkladoveKarty As List(Of tSklad) = (From skl In uow.Query(Of tSklad) _
                                                      Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) _
                                                      Select skl).ToList
        'zoznam neviazanych, ktore maju jednu kartu z katalogu
        Dim zoznamNeviazanychSkladov As List(Of tSklad) = (From s In zoznamSkladoveKarty Where s.Neviazany Select s).ToList()

        'hlavny produkt kde je VariantRodic null
        'jeden produkt s variantami
        'karty nemaju varianty

        'ak je to komplet dokat

        If lOid.IsEmpty Then


            Me.zoznamNeviazanychSklKariet = (From o In uow.Query(Of tKarta) Where zoznamNeviazanychSkladov.Contains(o.Sklad) _
                           And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) Select o).ToList

            'iba co to je jeden produkt
            Me.zoznamNeviazanychKatalog = (From o In Me.zoznamNeviazanychSklKariet Select o.Katalog).Distinct().ToList()

            Me.ZoznamProductStock = (From o In uow.Query(Of tKarta) Where zoznamSkladoveKarty.Contains(o.Sklad) _
                           And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) Select
                                     New ProductStock With
                                 {
                                     .Katalog = o.Katalog.Oid,
                                     .WarehouseCode = o.Sklad.Cislo,
                                     .Disposable = o.DisponibilnyStav,
                                     .Real = o.Stav,
                                     .Neviazany = o.Sklad.Neviazany,
                                     .ProductValidity = o.PlatnostKarty
                                 }).ToList()


            ' Unlike DajKatalog, a variant here must be listed by its parent's WebObchody, not by
            ' its own.
            Dim iqKatalog = From o In uow.Query(Of tKatalog) Where
                     (o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)) Or
                     (o.VariantRodic.WebObchod And o.VariantRodic.WebObchody.Contains(dp.WebObchod.Oid.ToString))


            Dim lOidList = (From o In iqKatalog Select o.Oid).ToList()
            'Varianty--------------------------------------
            'pred dodelanim trunc vo vypocte pre MySql
            Dim zoznamVariantVet As List(Of Guid) = (From o In Me.zoznamNeviazanychKatalog Select o.Oid).ToList
            ' Items with unbound cards are left out of the returned list here too.
            Dim OidsToExcept = lOidList.Except(zoznamVariantVet).ToList()

            Dim zoznamProduktov As List(Of tKatalog)

            Dim ikrok = 1
            Do
                Dim olList = OidsToExcept.Select(Function(o) o).Skip((ikrok - 1) * 2000).Take(2000).ToList()
                If olList.Count = 0 Then Exit Do

                Dim iqKatalog1 = From o In uow.Query(Of tKatalog) Where
                        olList.Contains(o.Oid) Select o


                zoznamProduktov = iqKatalog1.ToList()

                zoznamKatalogu.AddRange(zoznamProduktov)

                ikrok = ikrok + 1
                If ikrok > 10000000 Then
                    Exit Do
                End If
            Loop

        Else
            Me.zoznamNeviazanychSklKariet = (From o In uow.Query(Of tKarta) Where zoznamNeviazanychSkladov.Contains(o.Sklad) _
                           And o.Katalog.Oid = lOid Select o).ToList

            'iba co to je jeden produkt
            Me.zoznamNeviazanychKatalog = (From o In Me.zoznamNeviazanychSklKariet Select o.Katalog).Distinct().ToList()
            Me.ZoznamProductStock = (From o In uow.Query(Of tKarta) Where o.Katalog.Oid = lOid Select
                                     New ProductStock With
                                 {
                                     .Katalog = o.Katalog.Oid,
                                     .WarehouseCode = o.Sklad.Cislo,
                                     .Disposable = o.DisponibilnyStav,
                                     .Real = o.Stav,
                                     .ProductValidity = o.PlatnostKarty
                                 }).ToList()

            ' The item is returned only when it has no unbound card; otherwise the list stays
            ' empty and the unbound path covers it.
            If Me.zoznamNeviazanychKatalog.Count = 0 Then
                zoznamKatalogu = (From o In uow.Query(Of tKatalog) Where o.Oid = lOid Select o).ToList
            End If

        End If


        Return zoznamKatalogu

    End Function

    ''' <summary>
    ''' Returns the price object kept in uow.PomocnyObjekt. A new one is created and preloaded when
    ''' none exists or NovaInstancia is True; with False the existing object and its preloaded data
    ''' are reused and only its settings change. Every call sets the price level and stores the
    ''' object back, so callers switch levels through this method.
    ''' </summary>
    Private Function NastavCenyNaKarte(uow As UnitOfWorkEcoSun, hladina As eCenoveHladiny, NovaInstancia As Boolean, Optional zoznamOid As List(Of Guid) = Nothing, Optional zoznamOidNeviazanych As List(Of Guid) = Nothing) As CenyNaKarte2
        Dim cenyNaKarte As CenyNaKarte2

        ' Or evaluates both sides; either condition alone forces a new object.
        If uow.PomocnyObjekt Is Nothing Or NovaInstancia Then
            cenyNaKarte = New CenyNaKarte2
            'priprava zoznamov pre ceny-viaze sa na vstupne karty pre vypocet cien
            cenyNaKarte.InicializaciaZoznamov(uow.AplikaciaDataEcoSun)
            'napni preload dictionary pre katalog na ceny
            cenyNaKarte.InicializaciaZoznamuCienKatalog(uow.AplikaciaDataEcoSun, zoznamOid)
            cenyNaKarte.InicializaciaZoznamuCienKarta(uow.AplikaciaDataEcoSun, zoznamOidNeviazanych)
        Else
            cenyNaKarte = uow.PomocnyObjekt
        End If


        'priprava nastaveni
        cenyNaKarte.RezimEshop = True
        ' Prices are evaluated for today's date.
        cenyNaKarte.ZaDatum = Now.Date

        cenyNaKarte.CenovaHladina = hladina
        cenyNaKarte.CenaVypocet = eDphVypocet.Zhora
        ' The direction in force is the data environment's; NaplnCenu uses the same setting to
        ' decide whether a best price is gross or net.
        cenyNaKarte.CenaVypocet = dp.CenaVypocet
        cenyNaKarte.OidMenyZaCenu = Guid.Empty

        cenyNaKarte.PripravPoliaPreCenuKarty(uow)

        uow.PomocnyObjekt = cenyNaKarte

        ' Refreshed on every call, so ZaokruhliCenu always follows the current settings.
        Me.Zaokruhlenie = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien

        Return cenyNaKarte

    End Function

    ''' <summary>
    ''' Lists the levels other than the primary export level that have a price character other than
    ''' Nepoužívať and a currency. Example: the primary level is Cena_1, and Cena_3 has a character
    ''' and a currency while the rest have none; the result is {Cena_3: that currency}. Each level
    ''' is checked once, so Add never meets a duplicate key.
    ''' </summary>
    Private Function DajHladinyCudzieMeny(uow As UnitOfWorkEcoSun) As Dictionary(Of eCenoveHladiny, tMena)
        Dim zoznam As New Dictionary(Of eCenoveHladiny, tMena)
        Dim PrimarnaHladina = dp.WebObchod.KartyExpCena
        Dim globOasis = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis

        If Not globOasis.CharakterCeny1 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny1 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_1 Then zoznam.Add(eCenoveHladiny.Cena_1, globOasis.MenaCeny1)
        If Not globOasis.CharakterCeny2 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny2 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_2 Then zoznam.Add(eCenoveHladiny.Cena_2, globOasis.MenaCeny2)
        If Not globOasis.CharakterCeny3 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny3 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_3 Then zoznam.Add(eCenoveHladiny.Cena_3, globOasis.MenaCeny3)
        If Not globOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny4 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_4 Then zoznam.Add(eCenoveHladiny.Cena_4, globOasis.MenaCeny4)
        If Not globOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny5 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_5 Then zoznam.Add(eCenoveHladiny.Cena_5, globOasis.MenaCeny5)
        If Not globOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny6 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_6 Then zoznam.Add(eCenoveHladiny.Cena_6, globOasis.MenaCeny6)
        If Not globOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny7 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_7 Then zoznam.Add(eCenoveHladiny.Cena_7, globOasis.MenaCeny7)
        If Not globOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať And globOasis.MenaCeny8 IsNot Nothing And Not PrimarnaHladina = eCenoveHladiny.Cena_8 Then zoznam.Add(eCenoveHladiny.Cena_8, globOasis.MenaCeny8)

        Return zoznam

    End Function

    ''' <summary>
    ''' Maps a catalog item to a Product. For a variant, EAN, group flag, unit, NetBiz fields, VAT,
    ''' weight, volume, manufacturer, group parent, prices and category ids come from the variant
    ''' parent. Names, code, categories 1 to 5, variant data, HTML flag, stock, pictures and
    ''' documents come from the item itself. It never returns Nothing.
    ''' </summary>
    Private Function DajProdukt(katalog As tKatalog, uow As UnitOfWorkEcoSun, Optional neviazana As Boolean = False) As Product

        Dim prod As New Product

        prod.ProductId = katalog.Oid
        prod.ProductCode = katalog.Cislo
        prod.Name = katalog.Nazov
        prod.Name2 = katalog.Nazov2
        prod.Name3 = katalog.Nazov3

        prod.NameLng1 = katalog.JazykNazov1
        prod.NameLng2 = katalog.JazykNazov2
        prod.NameLng3 = katalog.JazykNazov3
        prod.NameLng4 = katalog.JazykNazov4
        prod.Name2Lng1 = katalog.Jazyk1Nazov2
        prod.Name2Lng2 = katalog.Jazyk2Nazov2
        prod.Name2Lng3 = katalog.Jazyk3Nazov2
        prod.Name2Lng4 = katalog.Jazyk4Nazov2

        prod.ApplyNoDiscounts = katalog.NieZlavy

        prod.Category1 = katalog.Kategoria1?.Nazov
        prod.Category2 = katalog.Kategoria2?.Nazov
        prod.Category3 = katalog.Kategoria3?.Nazov
        prod.Category4 = katalog.Kategoria4?.Nazov
        prod.Category5 = katalog.Kategoria5?.Nazov

        prod.VariantType = katalog.VariantTyp
        ' Only items of variant type carry a variant code.
        If katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then
            prod.VariantCode = katalog.VariantKod
        End If


        If katalog.VariantRodic Is Nothing Then
            'hlavna karta-bez variant


            prod.EAN = katalog.EAN
            prod.IsGroupProduct = katalog.Skupinova
            prod.MeasurementUnit = katalog?.MJ?.Kod
            PriradNetBizPolia(prod, katalog)
            ' Reading Value throws when the item has no VAT rate, so every exported item needs
            ' one.
            prod.VAT = (katalog?.DphSadzba?.Percento).Value
            prod.Weight = New Dimension With {.Unit = "kg", .UnitCount = katalog.Hmotnost}
            prod.Volume = New Dimension With {.Unit = "m3", .UnitCount = katalog.Objem}
            prod.Manufacturer = katalog.Vyrobca?.Nazov

            ' Set from the item's own note in both branches; GetHtmlString serves the note itself.
            prod.HasHtmlDescription = IIf(katalog.PoznamkaHtml.IsNotEmpty, True, False)

            ' An empty group id leaves GroupParentId unset.
            If Not katalog.SkupinovaOid = Guid.Empty Then
                prod.GroupParentId = katalog.SkupinovaOid
            End If

            NaplnCeny(prod, katalog, neviazana)
            NaplnZoznamKategorii(prod.Categories, katalog)

        Else
            'karta ma varianty
            prod.VariantParentId = katalog.VariantRodic?.Oid
            prod.EAN = katalog.VariantRodic.EAN
            prod.IsGroupProduct = katalog.VariantRodic.Skupinova
            prod.MeasurementUnit = katalog.VariantRodic.MJ?.Kod
            PriradNetBizPolia(prod, katalog.VariantRodic)
            prod.VAT = (katalog.VariantRodic.DphSadzba?.Percento).Value
            prod.Weight = New Dimension With {.Unit = "kg", .UnitCount = katalog.VariantRodic.Hmotnost}
            prod.Volume = New Dimension With {.Unit = "m3", .UnitCount = katalog.VariantRodic.Objem}
            prod.Manufacturer = katalog.VariantRodic.Vyrobca?.Nazov

            prod.HasHtmlDescription = IIf(katalog.PoznamkaHtml.IsNotEmpty, True, False)

            If Not katalog.VariantRodic.SkupinovaOid = Guid.Empty Then
                prod.GroupParentId = katalog.VariantRodic.SkupinovaOid
            End If

            ' Prices and the deposit lookup use the parent item, while neviazana is passed
            ' unchanged.
            NaplnCeny(prod, katalog.VariantRodic, neviazana)
            NaplnZoznamKategorii(prod.Categories, katalog.VariantRodic)

        End If


        'na nezviazanu sa dava cena z katalogu (priamu) variantna nezvisle

        'karta na sklade/sklady
        NaplnZoznamSklKariet(prod.Stock, katalog.Oid)
        ' Pictures and documents, like the stock rows above, belong to the item itself even for a
        ' variant.
        NaplnZoznamObrazkov(prod.Pictures, katalog)
        NaplnZoznamDokumentov(prod.Documents, katalog)


        Return prod

    End Function
    ''' <summary>
    ''' Copies the nine extra fields 02 to 10; for a variant DajProdukt passes the parent.
    ''' </summary>
    Private Sub PriradNetBizPolia(p As Product, katalog As tKatalog)

        p.NetBiz02 = katalog.NBZ_pole02
        p.NetBiz03 = katalog.NBZ_Pole03
        p.NetBiz04 = katalog.NBZ_Pole04
        p.NetBiz05 = katalog.NBZ_Pole05
        p.NetBiz06 = katalog.NBZ_Pole06
        p.NetBiz07 = katalog.NBZ_Pole07
        p.NetBiz08 = katalog.NBZ_Pole08
        p.NetBiz09 = katalog.NBZ_Pole09
        p.NetBiz10 = katalog.NBZ_Pole10
    End Sub

    ''' <summary>
    ''' Fills Prices, with the default price first and then one price per foreign level, and then
    ''' the customer prices. On the unbound path it first picks the card that supplies the price.
    ''' </summary>
    Private Sub NaplnCeny(p As Product, katalog As tKatalog, Optional neviazana As Boolean = False)
        Dim CenasDph As Decimal
        Dim CenaBezDph As Decimal
        Dim KartaKtoraMaCenu As tKarta = Nothing

        If neviazana Then
            ' The card in the shop's order-import warehouse, matched by warehouse number, is
            ' preferred. When that warehouse is not set or holds no card of the item, the first
            ' unbound card of the item is used. Items are matched by object reference.
            If dp?.WebObchod?.ObjImpSklad IsNot Nothing Then KartaKtoraMaCenu = zoznamNeviazanychSklKariet.Where(Function(k) k.Katalog Is katalog AndAlso k.Sklad.Cislo = dp.WebObchod.ObjImpSklad).FirstOrDefault()

            If KartaKtoraMaCenu Is Nothing Then KartaKtoraMaCenu = zoznamNeviazanychSklKariet.Where(Function(k) k.Katalog Is katalog).FirstOrDefault()
        End If

        ' Puts the shared object back on the primary level, because NaplnCenyCM leaves it on the
        ' last foreign level after the previous product.
        Dim CenyNaKarte = NastavCenyNaKarte(katalog.Uow, dp.WebObchod.KartyExpCena, False, Nothing, Nothing)

        p.Prices = New List(Of ProductDefaultPrice)
        ' CenasDph and CenaBezDph come back holding the primary-level values; NaplnCenyCM uses its
        ' own locals, so the customer-price step still receives them.
        p.Prices.Add(NaplnCenu(katalog, KartaKtoraMaCenu, CenasDph, CenaBezDph, p))

        'Hladiny cudzich men
        NaplnCenyCM(p, katalog, KartaKtoraMaCenu)

        ' Stores back the same object read above.
        katalog.Uow.PomocnyObjekt = CenyNaKarte

        'N-cen
        NaplnZoznamZakaznickychCien(p, katalog, KartaKtoraMaCenu, CenaBezDph, CenasDph, katalog.ParametrePreCeny.CenaZIndivCennika)

    End Sub

    ''' <summary>
    ''' Computes one price at the level currently set on the shared price object. With a card it
    ''' uses the card's best price and flags the object as unbound; without one it uses the catalog
    ''' item and adds the deposit price. Gross and net are returned through the ByRef arguments.
    ''' </summary>
    Private Function NaplnCenu(katalog As tKatalog, karta As tKarta, ByRef CenasDph As Decimal, ByRef CenaBezDph As Decimal, p As Product) As ProductDefaultPrice
        Dim CenyNaKarte As CenyNaKarte2 = katalog.Uow.PomocnyObjekt
        Dim CenaObal As Decimal
        Dim vrat As ProductDefaultPrice

        If karta IsNot Nothing Then
            CenyNaKarte.SkladNeviazany = True
            'nevariantna nezviazana---------------
            If dp.CenaVypocet = eDphVypocet.Zdola Then
                ' In Zdola mode the best card price is taken as gross and net is derived;
                ' otherwise it is net and gross is derived. The omitted arguments keep rounding
                ' and price-list search on.
                CenasDph = DajNajlepsiuCenu(karta, , )

                CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
            Else
                CenaBezDph = DajNajlepsiuCenu(karta, , )
                CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)

            End If
            ' Card prices carry no deposit price.
            vrat = New ProductDefaultPrice With {
                .PriceType = DajDefaultPriceType(karta, CenyNaKarte),
                .Base = CenaBezDph,
                .WithVAT = CenasDph,
                .OriginalBase = DajDefaultCenuBezDPH(karta),
                .OriginalWithVAT = DajDefaultCenuSDPH(karta),
                .Currency = CType(karta.Uow.PomocnyObjekt, CenyNaKarte2).KodMenyZaCenu
            }
        Else

            'hlavna/referencna karta------------------
            CenyNaKarte.SkladNeviazany = False

            If dp.CenaVypocet = eDphVypocet.Zdola Then
                CenasDph = DajNajlepsiuCenu(katalog)
                CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
                ' The deposit follows the same direction as the item price.
                ' DajObalDefaultCenuBezDPH also sets p.DepositName as a side effect.
                CenaObal = DajNajlepsiuCenu2(katalog.DphSadzba, DajObalDefaultCenuBezDPH(katalog, p))

            Else
                CenaBezDph = DajNajlepsiuCenu(katalog)
                CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)
                CenaObal = DajObalDefaultCenuBezDPH(katalog, p)
            End If

            vrat = New ProductDefaultPrice With {
                .PriceType = DajDefaultPriceType(katalog, CenyNaKarte),
                .Base = CenaBezDph,
                .WithVAT = CenasDph,
                .OriginalBase = DajDefaultCenuBezDPH(katalog),
                .OriginalWithVAT = DajDefaultCenuSDPH(katalog),
                .Currency = CType(katalog.Uow.PomocnyObjekt, CenyNaKarte2).KodMenyZaCenu,
                .DepositPrice = CenaObal
            }
        End If

        ' When the computed gross equals the item's stored valid gross, the stored net replaces
        ' the recalculated one. Example: stored 10.00 net and 12.00 gross, best gross 12.00: Base
        ' becomes 10.00 whatever the conversion produced.
        If vrat.WithVAT = vrat.OriginalWithVAT Then
            vrat.Base = vrat.OriginalBase
        End If

        Return vrat

    End Function


    ''' <summary>
    ''' Adds one price per foreign level in HladinyCM; each price's currency is taken from the price
    ''' object after the level switch.
    ''' </summary>
    Private Sub NaplnCenyCM(p As Product, katalog As tKatalog, karta As tKarta)

        If HladinyCM.Count = 0 Then Exit Sub

        Dim CenasDph As Decimal
        Dim CenaBezDph As Decimal

        Dim CenyNaKarte As CenyNaKarte2 = katalog.Uow.PomocnyObjekt

        ' NastavCenyNaKarte with False reuses the shared object and only changes its level before
        ' NaplnCenu computes it.
        For Each hladina In HladinyCM
            NastavCenyNaKarte(katalog.Uow, hladina.Key, False, Nothing, Nothing)
            Dim vCena = NaplnCenu(katalog, karta, CenasDph, CenaBezDph, p)
            p.Prices.Add(vCena)
        Next

        ' This is the same reference as the one read above, so the level stays on the last foreign
        ' level until NaplnCeny resets it.
        katalog.Uow.PomocnyObjekt = CenyNaKarte

    End Sub

    ''' <summary>
    ''' Vrati stream obrazka z karty katalogu.
    ''' </summary>
    ''' <param name="OidKatalog">Oid tKatalog.</param>
    ''' <param name="OidObrazok">Oid tKatalog.KatalogKartaObrazok.</param>
    Public Function GetImageStream(OidKatalog As Guid, OidObrazok As Guid) As IO.MemoryStream

        Dim stream As IO.MemoryStream = Nothing

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)

            Dim katalog = (From o In uow.Query(Of tKatalog) Where o.Oid = OidKatalog Select o).FirstOrDefault

            'Nájdenie Variantného rodiča, * obrázok každej karty je obrázok jej variantneho rodiča
            If Not katalog Is Nothing Then

                ' Pictures are read from the variant parent, so for a variant the id must match
                ' one of the parent's attachments.
                If Not katalog.VariantRodic Is Nothing Then katalog = katalog.VariantRodic

                'Nájdenie konkrétneho obrázka, ktorý sa má zobraziť

                Dim vImage = (From i In katalog.Obrazky("") Where i.ID = OidObrazok Select i).FirstOrDefault

                ' Returns Nothing when the item or the picture is not found.
                If Not vImage Is Nothing Then stream = vImage.VratStream()

            End If

        End Using

        Return stream

    End Function

    ''' <summary>
    ''' Loads only the notes and ids. It returns the parent's note for a variant, the item's own
    ''' note otherwise, and Nothing when no item has that id.
    ''' </summary>
    Public Function GetHtmlString(OidKatalog As Guid) As String

        Dim htmlString As String = Nothing

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)

            Dim katalogHtml = (From o In uow.Query(Of tKatalog) Where o.Oid = OidKatalog Select o.PoznamkaHtml,
                               vPoznamkaHtml = o.VariantRodic.PoznamkaHtml,
                               Oid = o.Oid,
                               vOid = o.VariantRodic.Oid).FirstOrDefault

            If katalogHtml IsNot Nothing AndAlso katalogHtml.Oid.IsNotEmpty Then
                ' A non-empty parent id marks a variant.
                If katalogHtml.vOid.IsNotEmpty Then
                    htmlString = katalogHtml.vPoznamkaHtml
                Else
                    htmlString = katalogHtml.PoznamkaHtml
                End If
            End If

        End Using

        Return htmlString

    End Function
    ''' <summary>
    ''' Vrati Stream a typ suboru dokumentu z karty katalogu.
    ''' </summary>
    ''' <param name="OidKatalog">Oid tKatalog.</param>
    ''' <param name="OidObrazok">Oid tKatalog.KatalogKartaObrazok.</param>
    Public Function GetDocStream(OidKatalog As Guid, OidObrazok As Guid) As Tuple(Of IO.MemoryStream, String)

        Dim tuple As Tuple(Of IO.MemoryStream, String) = Nothing

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)

            Dim katalog = (From o In uow.Query(Of tKatalog) Where o.Oid = OidKatalog Select o).FirstOrDefault

            'Nájdenie Variantného rodiča, * obrázok každej karty je obrázok jej variantneho rodiča
            If Not katalog Is Nothing Then

                ' As in GetImageStream, the document is searched among the variant parent's
                ' attachments.
                If Not katalog.VariantRodic Is Nothing Then katalog = katalog.VariantRodic

                'Nájdenie konkrétneho dokumentu, ktorý sa má vratit

                Dim vImage = (From i In katalog.Obrazky("") Where i.ID = OidObrazok Select i).FirstOrDefault

                ' When the item exists but no attachment matches, the tuple holds two Nothing
                ' values; when the item does not exist, the method returns Nothing instead of a
                ' tuple.
                tuple = New Tuple(Of IO.MemoryStream, String)(vImage?.VratStream(), vImage?.TypSuboru)

            End If

        End Using

        Return tuple

    End Function
    ''' <summary>
    ''' Adds attachments with an image extension as pictures, in name order. Any exception is
    ''' rethrown with the item number attached.
    ''' </summary>
    Private Sub NaplnZoznamObrazkov(zoznamObrazkov As ICollection(Of Picture), katalog As tKatalog)
        Dim lObrazok As Picture
        Dim iPriorita As Integer = 0

        Try
            For Each obrazok In katalog.Obrazky("").OrderBy(Function(x) x.Nazov)
                ' Counts every attachment, images or not, so priorities can skip numbers. Example:
                ' a.pdf and b.jpg give b.jpg priority 2.
                iPriorita = iPriorita + 1
                Dim TypySuborovObrazok As New List(Of String) From {".JPG", ".JPE", ".BMP", ".GIF", ".PNG"} 'podporovane Shoptet typy suborov pre images
                ' ToUpper makes the extension check case-insensitive.
                If TypySuborovObrazok.Contains(obrazok.TypSuboru.ToUpper) Then
                    Dim FullPath = obrazok.UplnyNazov

                    lObrazok = New Picture With {
                    .PictureId = Retazce.StringToGUID(obrazok.Nazov),
                    .FullPath = FullPath,
                    .Priority = iPriorita
                }

                    zoznamObrazkov.Add(lObrazok)
                    ' Disposed once its name and path have been copied.
                    obrazok.Dispose()
                End If

            Next

        Catch ex As Exception

            Throw New Exception("Chyba pri načítaní obrázkov z karty " & katalog.Cislo, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Counterpart of NaplnZoznamObrazkov: attachments whose extension is not in the image list
    ''' become documents, in name order. The priority counter is not stored on documents.
    ''' </summary>
    Private Sub NaplnZoznamDokumentov(zoznamDokumentov As ICollection(Of Document), katalog As tKatalog)
        Dim lObrazok As Document
        Dim iPriorita As Integer = 0

        For Each obrazok In katalog.Obrazky("").OrderBy(Function(x) x.Nazov)
            iPriorita = iPriorita + 1
            Dim TypySuborovObrazok As New List(Of String) From {".JPG", ".JPE", ".BMP", ".GIF", ".PNG"} 'podporovane Shoptet typy suborov pre images
            If Not TypySuborovObrazok.Contains(obrazok.TypSuboru.ToUpper) Then
                Dim FullPath = obrazok.UplnyNazov

                lObrazok = New Document With {
                    .DocumentId = Retazce.StringToGUID(obrazok.Nazov),
                    .Name = obrazok.Nazov,
                    .FullPath = FullPath,
                    .Type = obrazok.TypSuboru
                }

                zoznamDokumentov.Add(lObrazok)
                obrazok.Dispose()
            End If

        Next


    End Sub

    ''' <summary>
    ''' Adds the stock rows whose catalog id matches; the rows added are the objects held in
    ''' ZoznamProductStock.
    ''' </summary>
    Private Sub NaplnZoznamSklKariet(zoznamSkladov As ICollection(Of ProductStock), katalog As Guid)

        Dim KartyKatalogu = ZoznamProductStock.Where(Function(k) k.Katalog = katalog).ToList

        For Each K In KartyKatalogu
            zoznamSkladov.Add(K)
        Next

    End Sub

    ''' <summary>
    ''' Does nothing when ZoznamVariantov is not set. Otherwise it fills each matching variant's
    ''' stock by its VariantId and then adds the variant.
    ''' </summary>
    Private Sub NaplnZoznamVariantov(variants As List(Of ProductVariant), katalog As Guid)
        If ZoznamVariantov Is Nothing Then Exit Sub
        Dim Kat = ZoznamVariantov.Where(Function(k) k.Katalog = katalog).ToList

        For Each K In Kat
            NaplnZoznamSklKariet(K.Stock, K.VariantId)
            variants.Add(K)
        Next


    End Sub
    ''' <summary>
    ''' Adds a single Slovak translation with the item's name and description and an empty short
    ''' description.
    ''' </summary>
    Private Sub NaplnZoznamPrekladov(zoznamPrekladov As ICollection(Of ProductTranslation), katalog As tKatalog)
        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "sk",
                .DisplayName = (katalog.Nazov),
                .Description = (katalog.Popis),
                .DescriptionShort = ("")
                })
    End Sub

    ''' <summary>
    ''' Adds one customer price per entry from CenyStav.OdberateliaCeny. The default net and gross
    ''' are passed in, and a customer price is capped at the lowest non-zero default price in the
    ''' same currency.
    ''' </summary>
    Private Sub NaplnZoznamZakaznickychCien(p As Product, katalog As tKatalog, karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean)
        Dim CenyNaKarte As CenyNaKarte2 = katalog.Uow.PomocnyObjekt


        '#####################################################dajodberatelovCeny

        For Each CenaZakaznika In CenyStav.OdberateliaCeny(katalog, karta, BezDPH, SDPH, CenaZCennika)

            Dim newBezDPH = CenaZakaznika.CenaBezDPH
            Dim newSDPH = CenaZakaznika.CenaDPH
            'Ak je zakaznicka cena zo cennika pre ecommerce sa nemusi brat default
            If Not (CenaZakaznika.JeZIndividCennika AndAlso katalog.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PonukatVzdyCenuIndZakCennika) Then
                'kedze je to comercny webobchod nevidi x a y. vytiahne sa najnizsia default ceny bez danemovych vplyvov
                Dim PomocnaCena = p.Prices.Where(Function(dp) dp.Base <> 0 AndAlso dp.Currency = CenaZakaznika.Mena).OrderBy(Function(k) k.Base).FirstOrDefault

                ' Example: customer net 9.50, default EUR prices 10.00 and 8.90. The 8.90 price
                ' with its gross is used. An individual price list price with
                ' PonukatVzdyCenuIndZakCennika on keeps 9.50, because the comparison is skipped.
                If PomocnaCena IsNot Nothing AndAlso PomocnaCena.Base < CenaZakaznika.CenaBezDPH Then newBezDPH = PomocnaCena.Base : newSDPH = PomocnaCena.WithVAT
            End If

            p.CustomerPrices.Add(New ProductCustomerPrice() With {
                                        .PriceType = CenaZakaznika.DruhCeny,
                                        .Base = newBezDPH,
                                        .WithVAT = newSDPH,
                                        .CustomerId = CenaZakaznika.Oid,
                                        .Currency = CenaZakaznika.Mena,
                                        .CustomerDicount = CenaZakaznika.TOZ
                                 })
        Next

    End Sub

    Private Sub NaplnZoznamKategorii(zoznamKategorii As ICollection(Of Guid), katalog As tKatalog)
        ' An empty CheckedOid adds no categories.
        If String.IsNullOrEmpty(katalog.CheckedOid) Then Exit Sub

        Dim OidOldIds() As String = katalog.CheckedOid.Split(";"c)

        For Each key As String In OidOldIds
            ' Each part between semicolons must be a Guid; an empty part, such as one after a
            ' trailing semicolon, makes Guid.Parse throw.
            zoznamKategorii.Add(Guid.Parse(key))
        Next

    End Sub

    ''' <summary>
    ''' Best price of a catalog item from the preloaded price object on the item's unit of work,
    ''' rounded unless bezZaokruhlenia is set.
    ''' </summary>
    Friend Function DajNajlepsiuCenu(katalog As tKatalog, Optional bezZaokruhlenia As Boolean = False, Optional vypniHladanieVCennikoch As Boolean = False) As Decimal

        Dim CenyNaKarte As CenyNaKarte2 = katalog.Uow.PomocnyObjekt
        ' Set on the shared object on every call, so the price-list search is on again unless the
        ' caller turns it off.
        CenyNaKarte.NechcemCennik = vypniHladanieVCennikoch

        Dim vrat As Decimal = CenyNaKarte.DajNajlepsiuCenuV2(katalog.Oid, katalog.Uow)
        If bezZaokruhlenia Then
            Return vrat
        Else
            Return ZaokruhliCenu(vrat)
        End If

    End Function

    ''' <summary>
    ''' Converts a price to its counterpart across VAT with the given rate and the current rounding
    ''' mode. Zdola mode uses retail character and the other mode wholesale character, and the
    ''' result is rounded. The direction matches NaplnCenu, where the best price is gross in Zdola
    ''' mode and net otherwise.
    ''' </summary>
    Private Function DajNajlepsiuCenu2(DphSadzba As tDphSadzba, cena As Decimal) As Decimal
        Dim sbezDPH As Decimal = 0D


        If dp.CenaVypocet = eDphVypocet.Zdola Then
            PrepoctyOasis.VypocitajCenyZhora(sbezDPH, cena, DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, False)
        Else
            PrepoctyOasis.VypocitajCenyZdola(cena, sbezDPH, DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, False)
        End If

        Return ZaokruhliCenu(sbezDPH)

    End Function

    ''' <summary>
    ''' Card counterpart of the catalog overload. It passes the card, its item and whether its
    ''' warehouse is unbound to the price object.
    ''' </summary>
    Friend Function DajNajlepsiuCenu(karta As tKarta, Optional bezZaokruhlenia As Boolean = False, Optional vypniHladanieVCennikoch As Boolean = False) As Decimal

        Dim CenyNaKarte As CenyNaKarte2 = karta.Uow.PomocnyObjekt
        CenyNaKarte.NechcemCennik = vypniHladanieVCennikoch

        Dim vrat As Decimal = CenyNaKarte.DajNajlepsiuCenuKartaV2(karta.Oid, karta.Katalog.Oid, karta.Sklad.Neviazany, karta.Uow)
        If bezZaokruhlenia Then
            Return vrat
        Else
            Return ZaokruhliCenu(vrat)
        End If


    End Function

    ''' <summary>
    ''' The four default-price helpers round the stored valid prices of a card or catalog item.
    ''' </summary>
    Private Function DajDefaultCenuBezDPH(karta As tKarta) As Decimal
        Return ZaokruhliCenu(karta.PlatnaCenaBezDPH)
    End Function

    Private Function DajDefaultCenuSDPH(karta As tKarta) As Decimal
        Return ZaokruhliCenu(karta.PlatnaCenaSDPH)
    End Function

    Private Function DajDefaultCenuBezDPH(katalog As tKatalog) As Decimal
        Return ZaokruhliCenu(katalog.PlatnaCenaBezDPH)
    End Function

    ''' <summary>
    ''' Returns the rounded best price of the first separable packaging unit of the item and sets
    ''' DepositName. Returns 0 when zoznamMJPV has no such unit.
    ''' </summary>
    Private Function DajObalDefaultCenuBezDPH(katalog As tKatalog, p As Product) As Decimal
        Dim tmpObal = zoznamMJPV.Where(Function(m) m.Katalog.Oid = katalog.Oid And m.Typ = eTypMJ.ObalOddeliteľný AndAlso m.Obal IsNot Nothing).Select(Function(m) m).FirstOrDefault
        If tmpObal IsNot Nothing Then
            p.DepositName = tmpObal.Obal.Nazov
            Return ZaokruhliCenu(DajNajlepsiuCenu(tmpObal.Obal))
        End If

        Return Nothing

    End Function

    Private Function DajDefaultCenuSDPH(katalog As tKatalog) As Decimal
        Return ZaokruhliCenu(katalog.PlatnaCenaSDPH)
    End Function

    ''' <summary>
    ''' Rounds with Matematicke.Round2 unless the mode is Nezaokruhlovat.
    ''' </summary>
    Private Function ZaokruhliCenu(vrat As Decimal) As Decimal
        If Not Me.Zaokruhlenie = eZaokruhlenie.Nezaokruhlovat Then
            vrat = Matematicke.Round2(vrat, Me.Zaokruhlenie)
        End If
        Return vrat
    End Function

    ''' <summary>
    ''' Reads the price kind of the current level from a member named DruhCeny plus the level's
    ''' integer value, with Neviazana appended for a card. Example: a card at a level whose value is
    ''' 3 reads DruhCeny3Neviazana.
    ''' </summary>
    Friend Function DajDefaultPriceType(KatOrKarta As XPObjectObneDor, CenyNaKarte As CenyNaKarte2) As ProductPriceType
        Dim Tmp As String = ""
        If TypeOf KatOrKarta Is tKarta Then Tmp = "Neviazana"

        Dim x As eDruhCeny = KatOrKarta.GetMemberValue("DruhCeny" & CType(CenyNaKarte.CenovaHladina, Integer).ToString & Tmp)

        Dim CjCennik = CenyNaKarte.PouzitaCenaZCennika

        ' When no price list was used, the comparison yields Nothing and the member value is kept.
        ' When a price list of another type than CenaZKarty supplied the price, its kind from
        ' zoznamCennikov is used. An id missing from that list gives the enum default.
        If CjCennik?.Typ <> tCennik.eTypCennika.CenaZKarty Then
            x = zoznamCennikov.Where(Function(d) d.Oid = CenyNaKarte.PouzitaCenaZCennika.Oid).Select(Function(d) d.DruhCeny).FirstOrDefault
        End If

        Return DajProductPriceType(x)

    End Function

    ''' <summary>
    ''' Maps price kinds to export price types; any other kind becomes Standard.
    ''' </summary>
    Friend Function DajProductPriceType(DruhCeny As eDruhCeny) As ProductPriceType
        Select Case DruhCeny
            Case eDruhCeny.Bezna
                Return ProductPriceType.Standard
            Case eDruhCeny.Novinka
                Return ProductPriceType.Introduction
            Case eDruhCeny.Vypredaj
                Return ProductPriceType.Sale
            Case eDruhCeny.Zlava
                Return ProductPriceType.Discount
            Case Else
                Return ProductPriceType.Standard
        End Select
    End Function

    ''' <summary>
    ''' Id and kind of a price list, loaded for all price lists at once, so DajDefaultPriceType does
    ''' not need the full price list objects.
    ''' </summary>
    Friend Class CennikHlp
        Friend Oid As Guid
        Friend DruhCeny As eDruhCeny
    End Class
End Class
