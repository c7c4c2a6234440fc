' Turns catalog records and their stock cards into Product objects for a web shop, with prices,
' per-warehouse stock, pictures, documents and categories, and also returns single pictures,
' documents or HTML descriptions. GetProducts opens one unit of work and loads the price lists,
' global settings, the pricing object kept on the unit of work, the foreign-currency levels and
' the customer-price helper. It then calls DajKatalog, which selects the catalogs and fills the
' instance lists of stock cards and stock rows. Only after that does it build products through
' DajProdukt, whose price, stock and category helpers read those lists. Price helpers share one
' CenyNaKarte held in the unit of work's PomocnyObjekt, so the price level set on it decides which
' price every later helper computes.
Imports System.IO
Imports System.Net.Http.Formatting
Imports System.Web.Http
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ProductHelper
    ''' <summary>
    ''' Key of the data environment, resolved lazily by the dp property through
    ''' ApiHelper.DatoveProstredie.
    ''' </summary>
    Dim DpId As String
    Sub New(id As String)
        DpId = id
    End Sub
    ''' <summary>
    ''' Stock cards from warehouses whose Neviazany flag is set, for the requested catalogs, filled
    ''' by DajKatalog. NaplnCeny picks the card a price is read from out of this list.
    ''' </summary>
    Dim zoznamNeviazanychSklKariet As List(Of tKarta)
    ''' <summary>
    ''' Distinct catalogs of the cards above. GetProducts builds these with neviazana set to True,
    ''' and DajKatalog leaves them out of its returned list, so no catalog appears in both.
    ''' </summary>
    Dim zoznamNeviazanychKatalog As List(Of tKatalog)
    ''' <summary>
    ''' Oid and DruhCeny of every price list, loaded at the start of GetProducts.
    ''' DajDefaultPriceType uses it when a price came from a price list rather than from the card.
    ''' </summary>
    Private zoznamCennikov As List(Of CennikHlp)
    ''' <summary>
    ''' One row per stock card in any exported warehouse, filled by DajKatalog and filtered by
    ''' catalog Oid in NaplnZoznamSklKariet.
    ''' </summary>
    Dim ZoznamProductStock As List(Of ProductStock)
    Dim ZoznamVariantov As List(Of ProductVariant)
    ''' <summary>
    ''' Rounding taken from the global settings in NastavCenyNaKarte and applied by ZaokruhliCenu to
    ''' every reported price.
    ''' </summary>
    Private Zaokruhlenie As eZaokruhlenie
    ''' <summary>
    ''' Built per GetProducts call with this helper and the open unit of work. It produces the
    ''' customer-specific prices.
    ''' </summary>
    Dim CenyStav As clsCenyStav1
    ''' <summary>
    ''' Price levels with their own currency, apart from the exported level, filled by
    ''' DajHladinyCudzieMeny. Each entry adds one more default price per product.
    ''' </summary>
    Friend HladinyCM As New Dictionary(Of eCenoveHladiny, tMena)
    Friend GlobalOasis As tNastaveniaOasisGlobal
    Private _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Resolved on first use from dp, so the data environment is looked up before any unit of work
    ''' is created.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData
            End If
            Return _aplikaciaData
        End Get
    End Property
    Private _dp As DatoveProstredie
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    ''' <summary>
    ''' Oids takes precedence over Oid. When Oids is Nothing and Oid is empty, every catalog
    ''' exported to the shop is returned. Every query and lazy load runs inside the one unit of
    ''' work, so products must be complete before it is disposed.
    ''' </summary>
    Public Function GetProducts(Oid As Guid, Optional Oids As List(Of Guid) = Nothing) As List(Of Product)
        Dim productList As New List(Of Product)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' Projected to CennikHlp, so only the Oid and price type of each list stay in memory
            ' for DajDefaultPriceType.
            zoznamCennikov = (From c In uow.Query(Of tCennik)() Select New CennikHlp With {.Oid = c.Oid, .DruhCeny = c.DruhCeny}).ToList
            GlobalOasis = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
            ' Any exception from the reload is ignored, and the settings already loaded stay in
            ' use.
            Try
                GlobalOasis.DeepReload(False)
            Catch ex As Exception

            End Try
            ' Places the pricing object on the unit of work for the exported price level and sets
            ' the rounding. Every later price call casts PomocnyObjekt to CenyNaKarte, so this has
            ' to come first.
            NastavCenyNaKarte(uow, dp.WebObchod.KartyExpCena, True)
            HladinyCM = DajHladinyCudzieMeny(uow)
            ' Created after the pricing object exists, because customer prices are computed
            ' against the same unit of work.
            CenyStav = New clsCenyStav1(Me, uow)
            Dim STW As New Stopwatch

            ' Besides returning the remaining catalogs, this call fills
            ' zoznamNeviazanychSklKariet, zoznamNeviazanychKatalog and ZoznamProductStock, which
            ' the loops below depend on.
            Dim katalogy = DajKatalog(Oid, Oids, uow)
            If zoznamNeviazanychKatalog IsNot Nothing Then
                ' Catalogs stocked in Neviazany warehouses are added first with neviazana True, so
                ' their default price can be read from a stock card instead of the catalog.
                For Each katalog In zoznamNeviazanychKatalog
                    Dim produkt As Product = DajProdukt(katalog, uow, True)
                    If produkt IsNot Nothing Then
                        productList.Add(produkt)
                    End If
                Next
            End If
            If katalogy IsNot Nothing Then
                For Each katalog In katalogy
                    Dim produkt As Product = DajProdukt(katalog, uow)
                    If produkt IsNot Nothing Then
                        productList.Add(produkt)
                    End If
                Next
            End If
        End Using
        Return productList
    End Function
    ''' <summary>
    ''' Opens its own unit of work, so it can be called without GetProducts.
    ''' </summary>
    Public Function GetProductOids() As List(Of Guid)
        Dim result As New List(Of Guid)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            result = DajKatalogOid(uow)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Returns the union of two Oid sets, both limited to catalogs without a variant parent. The
    ''' first set holds catalogs with a stock card in an exported Neviazany warehouse and flagged
    ''' for this shop. The second holds catalogs flagged for this shop regardless of stock. For
    ''' example, cards give {A, B} and flags give {B, C}, so the result is {A, B, C} after Distinct.
    ''' </summary>
    Private Function DajKatalogOid(uow As UnitOfWorkEcoSun) As List(Of Guid)
        Dim resultList As New List(Of Guid)
        ' Exported warehouses are matched by testing the shop's KartyExpSklady setting against the
        ' warehouse Oid as text.
        Dim sklady As List(Of tSklad) = (From skl In uow.Query(Of tSklad)() Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) Select skl).ToList
        Dim sklW As List(Of tSklad) = (From s In sklady Where s.Neviazany Select s).ToList 'ziskanie "vseobecnych skladov"

        ' A catalog counts for this shop when its WebObchod flag is set and its WebObchody value
        ' contains the shop Oid as text.
        Dim uowQuery As IQueryable(Of tKarta) = (From o In uow.Query(Of tKarta)() Where sklW.Contains(o.Sklad) And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) And o.Katalog.VariantRodic Is Nothing)

        Dim KatalogQuery As IQueryable(Of tKatalog) = (From o In uow.Query(Of tKatalog)() Where o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString) And o.VariantRodic Is Nothing)
        'vratenie oid katalogoch
        Dim a_oids As List(Of Guid) = (From o In uowQuery Select o.Katalog.Oid).Distinct.ToList
        Dim b_oids As List(Of Guid) = (From o In KatalogQuery Select o.Oid).ToList
        resultList.AddRange(a_oids)
        resultList.AddRange(b_oids)
        resultList = resultList.Distinct.ToList
        Return resultList
    End Function

    ''' <summary>
    ''' Unlike DajKatalogOid, variants are included. A variant qualifies when it or its parent has
    ''' WebObchod set, with WebObchody always checked on the variant itself. The returned list
    ''' excludes catalogs already found through Neviazany warehouse cards, because GetProducts
    ''' builds those separately. The list fields are overwritten on every call.
    ''' </summary>
    Private Function DajKatalog(lOid As Guid, Oids As List(Of Guid), uow As UnitOfWorkEcoSun) As List(Of tKatalog)
        Dim resultList As New List(Of tKatalog)
        Dim sklady As List(Of tSklad) = (From skl In uow.Query(Of tSklad)() Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) Select skl).ToList
        Dim sklW As List(Of tSklad) = (From s In sklady Where s.Neviazany Select s).ToList 'ziskanie "vseobecnych skladov"

        Dim uowQuery As IQueryable(Of tKarta) = (From o In uow.Query(Of tKarta)() Where sklW.Contains(o.Sklad) And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) Select o)
        ' Covers every exported warehouse, not only Neviazany ones, because stock rows are
        ' reported for all of them.
        Dim uowQueryV As IQueryable(Of tKarta) = (From o In uow.Query(Of tKarta)() Where sklady.Contains(o.Sklad) And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString))
        Dim KatalogQuery As IQueryable(Of tKatalog) = (From o In uow.Query(Of tKatalog)() Where (o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)) Or (o.VariantRodic.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)))
        ' The same catalog filter is added to all three queries, so the card lists, stock rows and
        ' returned catalogs always describe the same set.
        If Oids IsNot Nothing Then
            uowQuery = uowQuery.Where(Function(x) Oids.Contains(x.Katalog.Oid))
            uowQueryV = uowQueryV.Where(Function(x) Oids.Contains(x.Katalog.Oid))
            KatalogQuery = KatalogQuery.Where(Function(x) Oids.Contains(x.Oid))
        ElseIf lOid.IsNotEmpty Then
            uowQuery = uowQuery.Where(Function(x) x.Katalog.Oid = lOid)
            uowQueryV = uowQueryV.Where(Function(x) x.Katalog.Oid = lOid)
            KatalogQuery = KatalogQuery.Where(Function(x) x.Oid = lOid)
        End If
        zoznamNeviazanychSklKariet = (From o In uowQuery Select o).ToList
        ' Distinct relies on the session returning one object per catalog. Cards of the same
        ' catalog then yield a single entry.
        zoznamNeviazanychKatalog = (From o In zoznamNeviazanychSklKariet Select o.Katalog).Distinct.ToList
        ' Copies card values into plain ProductStock rows, so stock assembly needs no further
        ' queries once products are built.
        ZoznamProductStock = (From o In uowQueryV Select New ProductStock With {.Katalog = o.Katalog.Oid, .WarehouseCode = o.Sklad.Cislo, .Disposable = o.DisponibilnyStav, .Real = o.Stav, .Neviazany = o.Sklad.Neviazany, .ProductValidity = o.PlatnostKarty}).ToList
        Dim e_list As List(Of Guid) = (From o In KatalogQuery Select o.Oid).ToList
        Dim e_list2 As List(Of Guid) = (From o In zoznamNeviazanychKatalog Select o.Oid).ToList
        ' Catalogs that have a Neviazany warehouse card are removed here. They are produced from
        ' zoznamNeviazanychKatalog instead.
        Dim e_list3 As List(Of Guid) = e_list.Except(e_list2).ToList
        ' Loads the remaining catalogs in batches of 2000 Oids, so each Contains query carries a
        ' bounded list. With 4500 Oids the batches hold 2000, 2000 and 500, and the fourth batch
        ' is empty and ends the loop.
        For i As Integer = 1 To 10000000
            Const _maxArraySize As Integer = 2000
            Dim e_listNac As List(Of Guid) = (From o In e_list3 Select o).Skip((i - 1) * _maxArraySize).Take(_maxArraySize).ToList
            If e_listNac.Count = 0 Then Exit For
            Dim temp = (From o In uow.Query(Of tKatalog)() Where e_listNac.Contains(o.Oid) Select o).ToList
            resultList.AddRange(temp)
        Next

        Return resultList
    End Function

    ''' <summary>
    ''' Same selection for a single Oid or for all catalogs, without an Oid list. When an Oid is
    ''' given, cards are filtered only by catalog, and the stock rows leave Neviazany at its
    ''' default. The catalog is returned only when it has no Neviazany warehouse card.
    ''' </summary>
    Private Function DajKatalogOld(lOid As Guid, uow As UnitOfWorkEcoSun) As List(Of tKatalog)
        Dim resultList As New List(Of tKatalog)
        Dim sklady As List(Of tSklad) = (From skl In uow.Query(Of tSklad)() Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString) Select skl).ToList
        Dim sklW As List(Of tSklad) = (From s In sklady Where s.Neviazany Select s).ToList 'ziskanie "vseobecnych skladov"
        If lOid.IsEmpty Then


            zoznamNeviazanychSklKariet = (From o In uow.Query(Of tKarta)() Where sklW.Contains(o.Sklad) And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString) Select o).ToList
            zoznamNeviazanychKatalog = (From o In zoznamNeviazanychSklKariet Select o.Katalog).Distinct.ToList
            ZoznamProductStock = (From o In uow.Query(Of tKarta)() Where sklady.Contains(o.Sklad) And o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString)
                                  Select New ProductStock With {.Katalog = o.Katalog.Oid, .WarehouseCode = o.Sklad.Cislo, .Disposable = o.DisponibilnyStav, .Real = o.Stav, .Neviazany = o.Sklad.Neviazany, .ProductValidity = o.PlatnostKarty}).ToList
            ' Here a variant is checked against its parent's WebObchody rather than its own.
            Dim e_list As List(Of Guid) = (From o In uow.Query(Of tKatalog)() Where (o.WebObchod And o.WebObchody.Contains(dp.WebObchod.Oid.ToString)) Or (o.VariantRodic.WebObchod And o.VariantRodic.WebObchody.Contains(dp.WebObchod.Oid.ToString))
                                       Select o.Oid).ToList
            Dim e_list2 As List(Of Guid) = (From o In zoznamNeviazanychKatalog Select o.Oid).ToList
            Dim e_list3 As List(Of Guid) = e_list.Except(e_list2).ToList
            For i As Integer = 1 To 10000000
                Const _maxArraySize As Integer = 2000
                Dim e_listNac As List(Of Guid) = (From o In e_list3 Select o).Skip((i - 1) * _maxArraySize).Take(_maxArraySize).ToList
                If e_listNac.Count = 0 Then Exit For
                Dim temp = (From o In uow.Query(Of tKatalog)() Where e_listNac.Contains(o.Oid) Select o).ToList
                resultList.AddRange(temp)
            Next
        Else

            zoznamNeviazanychSklKariet = (From o In uow.Query(Of tKarta)() Where sklW.Contains(o.Sklad) And o.Katalog.Oid = lOid Select o).ToList
            zoznamNeviazanychKatalog = (From o In zoznamNeviazanychSklKariet Select o.Katalog).Distinct.ToList
            ZoznamProductStock = (From o In uow.Query(Of tKarta)() Where o.Katalog.Oid = lOid
                                  Select New ProductStock With {.Katalog = o.Katalog.Oid, .WarehouseCode = o.Sklad.Cislo, .Disposable = o.DisponibilnyStav, .Real = o.Stav, .ProductValidity = o.PlatnostKarty}).ToList
            ' When the catalog has a Neviazany card, GetProducts builds it from
            ' zoznamNeviazanychKatalog, so the returned list stays empty.
            If zoznamNeviazanychKatalog.Count = 0 Then resultList = (From o In uow.Query(Of tKatalog)() Where o.Oid = lOid Select o).ToList
        End If
        Return resultList
    End Function

    ''' <summary>
    ''' Reuses the CenyNaKarte already stored on the unit of work, or creates one. It sets the date
    ''' to today, the requested price level and the shop's VAT calculation direction, and prepares
    ''' it with PripravPoliaPreCenuKarty before storing it back. Because the object is reused,
    ''' changing the level here changes it for every caller holding the same instance.
    ''' </summary>
    Private Function NastavCenyNaKarte(uow As UnitOfWorkEcoSun, hladina As eCenoveHladiny, NovaInstancia As Boolean) As CenyNaKarte
        Dim Pomocny As CenyNaKarte
        If uow.PomocnyObjekt Is Nothing Then
            Pomocny = New CenyNaKarte(False)
        Else
            Pomocny = DirectCast(uow.PomocnyObjekt, CenyNaKarte)
        End If
        Pomocny.ZaDatum = Now.Date
        Pomocny.CenovaHladina = hladina
        Pomocny.CenaVypocet = eDphVypocet.Zdola
        Pomocny.CenaVypocet = Me.dp.CenaVypocet
        Pomocny.OidMenyZaCenu = Guid.Empty
        Pomocny.PripravPoliaPreCenuKarty(uow)
        uow.PomocnyObjekt = Pomocny
        ' Rounding is refreshed from the global settings each time the price level is set.
        Me.Zaokruhlenie = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        Return Pomocny
    End Function

    ''' <summary>
    ''' Checks price levels 1 to 8 one by one. A level is added when its character is not
    ''' Nepoužívať, it has a currency, and it is not the level the shop exports. For example,
    ''' exporting Cena_1 with only Cena_3 active and given a currency yields {Cena_3}.
    ''' </summary>
    Private Function DajHladinyCudzieMeny(uow As UnitOfWorkEcoSun) As Dictionary(Of eCenoveHladiny, tMena)
        Dim Pomocny As New Dictionary(Of eCenoveHladiny, tMena)
        Dim IndexH As eCenoveHladiny = Me.dp.WebObchod.KartyExpCena
        Dim [Global] As tNastaveniaOasisGlobal = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        If [Global].CharakterCeny1 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny1 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_1 Then
            Pomocny.Add(eCenoveHladiny.Cena_1, [Global].MenaCeny1)
        End If
        If [Global].CharakterCeny2 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny2 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_2 Then
            Pomocny.Add(eCenoveHladiny.Cena_2, [Global].MenaCeny2)
        End If
        If [Global].CharakterCeny3 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny3 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_3 Then
            Pomocny.Add(eCenoveHladiny.Cena_3, [Global].MenaCeny3)
        End If
        If [Global].CharakterCeny4 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny4 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_4 Then
            Pomocny.Add(eCenoveHladiny.Cena_4, [Global].MenaCeny4)
        End If
        If [Global].CharakterCeny5 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny5 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_5 Then
            Pomocny.Add(eCenoveHladiny.Cena_5, [Global].MenaCeny5)
        End If
        If [Global].CharakterCeny6 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny6 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_6 Then
            Pomocny.Add(eCenoveHladiny.Cena_6, [Global].MenaCeny6)
        End If
        If [Global].CharakterCeny7 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny7 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_7 Then
            Pomocny.Add(eCenoveHladiny.Cena_7, [Global].MenaCeny7)
        End If
        If [Global].CharakterCeny8 <> eCharakterCeny.Nepoužívať And [Global].MenaCeny8 IsNot Nothing And IndexH <> eCenoveHladiny.Cena_8 Then
            Pomocny.Add(eCenoveHladiny.Cena_8, [Global].MenaCeny8)
        End If
        Return Pomocny
    End Function

    ''' <summary>
    ''' Text fields, variant type and code come from the catalog itself. For a variant, EAN,
    ''' grouping, unit, NetBiz fields, VAT, weight, volume, manufacturer, group parent, prices and
    ''' categories come from its parent. Stock, pictures, documents and the HTML flag stay tied to
    ''' the variant's own record.
    ''' </summary>
    Private Function DajProdukt(katalog As tKatalog, uow As UnitOfWorkEcoSun, Optional ByVal neviazana As Boolean = False) As Product
        Dim product As New Product
        product.ProductId = katalog.Oid
        product.ProductCode = katalog.Cislo
        product.Name = katalog.Nazov
        product.Name2 = katalog.Nazov2
        product.Name3 = katalog.Nazov3
        product.NameLng1 = katalog.JazykNazov1
        product.NameLng2 = katalog.JazykNazov2
        product.NameLng3 = katalog.JazykNazov3
        product.NameLng4 = katalog.JazykNazov4
        product.Name2Lng1 = katalog.Jazyk1Nazov2
        product.Name2Lng2 = katalog.Jazyk2Nazov2
        product.Name2Lng3 = katalog.Jazyk3Nazov2
        product.Name2Lng4 = katalog.Jazyk4Nazov2
        product.ApplyNoDiscounts = katalog.NieZlavy
        product.Category1 = katalog.Kategoria1?.Nazov
        product.Category2 = katalog.Kategoria2?.Nazov
        product.Category3 = katalog.Kategoria3?.Nazov
        product.Category4 = katalog.Kategoria4?.Nazov
        product.Category5 = katalog.Kategoria5?.Nazov
        product.VariantType = katalog.VariantTyp
        ' The variant code is set only for catalogs of type Variant. Other types leave it unset.
        If katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then product.VariantCode = katalog.VariantKod
        If katalog.VariantRodic Is Nothing Then
            product.EAN = katalog.EAN
            product.IsGroupProduct = katalog.Skupinova
            product.MeasurementUnit = katalog?.MJ?.Kod
            PriradNetBizPolia(product, katalog)
            product.VAT = katalog?.DphSadzba?.Percento
            ' Weight and volume are labelled with the fixed units kg and m3, and the stored values
            ' are passed through unchanged.
            product.Weight = New Dimension With {.Unit = "kg", .UnitCount = katalog.Hmotnost}
            product.Volume = New Dimension With {.Unit = "m3", .UnitCount = katalog.Objem}
            product.Manufacturer = katalog.Vyrobca?.Nazov
            ' The flag reports only whether HTML text exists. GetHtmlString returns the text
            ' itself.
            product.HasHtmlDescription = CObj(IIf(katalog.PoznamkaHtml.IsNotEmpty, True, False))
            ' An empty SkupinovaOid means no group parent, so GroupParentId stays Nothing.
            If katalog.SkupinovaOid <> Guid.Empty Then product.GroupParentId = New Guid?(katalog.SkupinovaOid)
            NaplnCeny(product, katalog, neviazana)
            NaplnZoznamKategorii(product.Categories, katalog)
        Else
            ' Variants point to their parent's Oid, and the attributes below are read from the
            ' parent.
            product.VariantParentId = New Guid?(katalog.VariantRodic.Oid)
            product.EAN = katalog.VariantRodic.EAN
            product.IsGroupProduct = katalog.VariantRodic.Skupinova
            product.MeasurementUnit = katalog.VariantRodic.MJ?.Kod
            PriradNetBizPolia(product, katalog.VariantRodic)
            product.VAT = katalog.VariantRodic.DphSadzba?.Percento
            product.Weight = New Dimension With {.Unit = "kg", .UnitCount = katalog.VariantRodic.Hmotnost}
            product.Volume = New Dimension With {.Unit = "m3", .UnitCount = katalog.VariantRodic.Objem}
            product.Manufacturer = katalog.VariantRodic.Vyrobca?.Nazov
            product.HasHtmlDescription = CObj(IIf(katalog.PoznamkaHtml.IsNotEmpty, True, False))
            If katalog.VariantRodic.SkupinovaOid <> Guid.Empty Then product.GroupParentId = New Guid?(katalog.VariantRodic.SkupinovaOid)
            NaplnCeny(product, katalog.VariantRodic, neviazana)
            NaplnZoznamKategorii(product.Categories, katalog.VariantRodic)
        End If
        ' Stock rows are matched on the variant's own Oid, because DajKatalog keys them by each
        ' card's catalog.
        NaplnZoznamSklKariet(product.Stock, katalog.Oid)
        NaplnZoznamObrazkov(product.Pictures, katalog)
        NaplnZoznamDokumentov(product.Documents, katalog)
        Return product
    End Function

    ''' <summary>
    ''' Copies NetBiz fields 02 to 10 one to one.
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
    ''' When neviazana is set, the card in the warehouse whose Cislo equals the shop's ObjImpSklad
    ''' is used, or failing that the first card of the catalog. Without a card, prices come from the
    ''' catalog. The default price must be computed first, because its ByRef outputs feed the
    ''' customer prices.
    ''' </summary>
    Private Sub NaplnCeny(p As Product, katalog As tKatalog, Optional ByVal neviazana As Boolean = False)
        Dim CenasDph, CenaBezDph As Decimal
        Dim karta As tKarta = Nothing
        If neviazana Then
            If dp?.WebObchod?.ObjImpSklad IsNot Nothing Then
                ' Cards are matched to the catalog by object identity, which holds because both
                ' come from the same session.
                karta = zoznamNeviazanychSklKariet.Where(Function(k) k.Katalog Is katalog AndAlso k.Sklad.Cislo = dp.WebObchod.ObjImpSklad).FirstOrDefault
            End If
            If karta Is Nothing Then
                karta = zoznamNeviazanychSklKariet.Where(Function(k) k.Katalog Is katalog).FirstOrDefault
            End If
        End If

        ' Keeps a reference to the pricing object set to the exported level, to be put back on the
        ' unit of work after the foreign-currency pass.
        Dim Pomocny = NastavCenyNaKarte(katalog.Uow, dp.WebObchod.KartyExpCena, False)
        p.Prices = New List(Of ProductDefaultPrice)
        ' CenasDph and CenaBezDph are filled ByRef here and later passed as the reference prices
        ' for customer prices.
        p.Prices.Add(NaplnCenu(katalog, karta, CenasDph, CenaBezDph, p))
        NaplnCenyCM(p, katalog, karta)
        '            -- Cenu zmenil ostrý pri defaultke. Preto to tu nastavuje sem naspäť
        katalog.Uow.PomocnyObjekt = Pomocny
        ' CenaZIndivCennika from the catalog's price parameters is passed through, so CenyStav can
        ' consider individual price lists.
        NaplnZoznamZakaznickychCien(p, katalog, karta, CenaBezDph, CenasDph, katalog.ParametrePreCeny.CenaZIndivCennika)
    End Sub

    ''' <summary>
    ''' Reads the best price from the card when one is given, otherwise from the catalog. In Zhora
    ''' mode the best price is taken as the price with VAT and the base is derived. In any other
    ''' mode the best price is the base and the VAT price is derived. The deposit price is set only
    ''' in the catalog branch.
    ''' </summary>
    Private Function NaplnCenu(katalog As tKatalog, karta As tKarta, ByRef CenasDph As Decimal, ByRef CenaBezDph As Decimal, p As Product) As ProductDefaultPrice
        Dim [DEfault] As ProductDefaultPrice
        Dim CenyNaKarte As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)
        Dim Deposit As Decimal

        If karta IsNot Nothing Then
            ' Tells the shared pricing object whether the price is being read from a stock card.
            CenyNaKarte.SkladNeviazany = True
            If dp.CenaVypocet = eDphVypocet.Zhora Then
                CenasDph = DajNajlepsiuCenu(karta)
                CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
            Else
                CenaBezDph = DajNajlepsiuCenu(karta)
                CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)

            End If
            [DEfault] = New ProductDefaultPrice With {.PriceType = DajDefaultPriceType(karta, CenyNaKarte), .Base = CenaBezDph, .WithVAT = CenasDph,
                                               .OriginalBase = DajDefaultCenuBezDPH(karta), .OriginalWithVAT = DajDefaultCenuSDPH(karta), .Currency = DirectCast(karta.Uow.PomocnyObjekt, CenyNaKarte).KodMenyZaCenu}
        Else
            CenyNaKarte.SkladNeviazany = False
            If dp.CenaVypocet = eDphVypocet.Zhora Then
                CenasDph = DajNajlepsiuCenu(katalog)
                CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
                ' In Zhora mode the packaging price is passed through the same VAT conversion as
                ' the product price.
                Deposit = DajNajlepsiuCenu2(katalog.DphSadzba, DajObalDefaultCenuBezDPH(katalog, p))
            Else
                CenaBezDph = DajNajlepsiuCenu(katalog)
                CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)
                Deposit = DajObalDefaultCenuBezDPH(katalog, p)
            End If
            [DEfault] = New ProductDefaultPrice With {.PriceType = DajDefaultPriceType(katalog, CenyNaKarte), .Base = CenaBezDph, .WithVAT = CenasDph,
                                               .OriginalBase = DajDefaultCenuBezDPH(katalog), .OriginalWithVAT = DajDefaultCenuSDPH(katalog), .Currency = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte).KodMenyZaCenu}
            [DEfault].DepositPrice = Deposit
        End If
        ' When the computed VAT price equals the stored one, the stored base is reported instead
        ' of the derived base. For example, if the best price equals the stored 12.00 with VAT,
        ' the stored base of 10.00 is used.
        If [DEfault].WithVAT = [DEfault].OriginalWithVAT Then
            [DEfault].Base = [DEfault].OriginalBase
        End If
        Return [DEfault]
    End Function

    ''' <summary>
    ''' For each foreign-currency level, the shared pricing object is switched to that level and one
    ''' more default price is appended. CenaD and CenaBD are local, so the default-currency values
    ''' kept by NaplnCeny are not overwritten. With an empty HladinyCM only the default price
    ''' remains.
    ''' </summary>
    Private Sub NaplnCenyCM(p As Product, katalog As tKatalog, karta As tKarta)
        Dim CenyNaKarte As CenyNaKarte
        If HladinyCM.Count = 0 Then
            Exit Sub
        End If
        Dim CenaD, CenaBD As Decimal
        CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)
        For Each hladina In HladinyCM
            NastavCenyNaKarte(katalog.Uow, hladina.Key, True)
            Dim defaultka = NaplnCenu(katalog, karta, CenaD, CenaBD, p)
            p.Prices.Add(defaultka)
        Next
        '            -- Cenu zmenil ostrý pri defaultke. Preto to tu nastavuje sem naspäť
        katalog.Uow.PomocnyObjekt = CenyNaKarte
    End Sub

    ''' <summary>
    ''' A variant's pictures are read from its parent. Nothing is returned when the catalog or the
    ''' picture with that ID is not found.
    ''' </summary>
    Public Function GetImageStream(OidKatalog As Guid, OidObrazok As Guid) As MemoryStream
        Dim resultStream As MemoryStream = Nothing
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim katalog = (From o In uow.Query(Of tKatalog)() Where o.Oid = OidKatalog Select o).FirstOrDefault
            If katalog IsNot Nothing Then
                If katalog.VariantRodic IsNot Nothing Then
                    katalog = katalog.VariantRodic
                End If
                Dim obrazok = (From i In katalog.Obrazky("") Where i.ID = OidObrazok Select i).FirstOrDefault
                If obrazok IsNot Nothing Then
                    resultStream = obrazok.VratStream
                End If
            End If
        End Using
        Return resultStream
    End Function

    ''' <summary>
    ''' The projection reads the parent's HTML text and Oid in the same query. A catalog without a
    ''' parent gets an empty vOid, so its own text is returned.
    ''' </summary>
    Public Function GetHtmlString(OidKatalog As Guid) As String
        Dim result As String = Nothing
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim qOzn = (From o In uow.Query(Of tKatalog)() Where o.Oid = OidKatalog Select New With {o.PoznamkaHtml, .vPoznamkaHtml = o.VariantRodic.PoznamkaHtml, o.Oid, .vOid = o.VariantRodic.Oid}).FirstOrDefault
            If qOzn IsNot Nothing AndAlso qOzn.Oid.IsNotEmpty Then
                If qOzn.vOid.IsNotEmpty Then
                    result = qOzn.vPoznamkaHtml
                Else
                    result = qOzn.PoznamkaHtml
                End If
            End If
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Nothing is returned only when the catalog is missing. A missing picture still gives a tuple
    ''' whose stream and file type are both Nothing.
    ''' </summary>
    Public Function GetDocStream(OidKatalog As Guid, OidObrazok As Guid) As Tuple(Of MemoryStream, String)
        Dim result As Tuple(Of MemoryStream, String) = Nothing
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim katalog = (From o In uow.Query(Of tKatalog)() Where o.Oid = OidKatalog Select o).FirstOrDefault
            If katalog IsNot Nothing Then
                If katalog.VariantRodic IsNot Nothing Then
                    katalog = katalog.VariantRodic
                End If
                Dim obrazok = (From i In katalog.Obrazky("") Where i.ID = OidObrazok Select i).FirstOrDefault
                result = New Tuple(Of MemoryStream, String)(obrazok?.VratStream, obrazok?.TypSuboru)
            End If
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Entries are sorted by name, and only those with a picture extension become Pictures,
    ''' compared without regard to case. The priority counter advances for every entry, so
    ''' non-picture files leave gaps. For example, a.pdf then b.jpg gives b.jpg priority 2. Any
    ''' failure is rethrown with the catalog number.
    ''' </summary>
    Private Sub NaplnZoznamObrazkov(zoznamObrazkov As ICollection(Of Picture), katalog As tKatalog)
        Dim obrazokGe As Picture
        Dim i1 As Integer = 0

        Try
            Dim zoznam = katalog.Obrazky("")
            For Each obr In zoznam.OrderBy(Function(x) x.Nazov)
                i1 += 1
                Dim Pripona As New List(Of String) From {".JPG", ".JPE", ".BMP", ".GIF", ".PNG"}
                If Pripona.Contains(obr.TypSuboru.ToUpper) Then
                    Dim pom = obr.UplnyNazov
                    obrazokGe = New Picture With {.PictureId = Retazce.StringToGUID(obr.Nazov), .FullPath = pom, .Priority = i1}
                    zoznamObrazkov.Add(obrazokGe)
                    ' Only entries turned into pictures are disposed here. Document entries are
                    ' disposed in NaplnZoznamDokumentov.
                    obr.Dispose()
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Chyba pri načítaní obrázkov z karty " & katalog.Cislo, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Documents are every entry whose extension is not in the picture list, read in the same name
    ''' order. Unlike pictures, errors are not wrapped.
    ''' </summary>
    Private Sub NaplnZoznamDokumentov(zoznamDokumentov As ICollection(Of Document), katalog As tKatalog)
        Dim dokument As Document
        Dim i1 As Integer = 0
        For Each doc In katalog.Obrazky("").OrderBy(Function(x) x.Nazov)
            i1 += 1
            Dim Pripona As New List(Of String) From {".JPG", ".JPE", ".BMP", ".GIF", ".PNG"}
            If Not Pripona.Contains(doc.TypSuboru.ToUpper) Then
                Dim pom = doc.UplnyNazov
                dokument = New Document() With {.DocumentId = Retazce.StringToGUID(doc.Nazov), .Name = doc.Nazov, .FullPath = pom, .Type = doc.TypSuboru}
                zoznamDokumentov.Add(dokument)
                doc.Dispose()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the rows DajKatalog stored, so it returns nothing useful until DajKatalog has run in
    ''' the same instance.
    ''' </summary>
    Private Sub NaplnZoznamSklKariet(zoznamSkladov As ICollection(Of ProductStock), katalog As Guid)
        Dim zoznamKariet As List(Of ProductStock) = (From k In ZoznamProductStock Where k.Katalog = katalog).ToList
        For Each lSklKarta In zoznamKariet
            zoznamSkladov.Add(lSklKarta)
        Next
    End Sub
    ''' <summary>
    ''' Returns without change when no variant list has been loaded. Each variant's stock is matched
    ''' on its own VariantId.
    ''' </summary>
    Private Sub NaplnZoznamVariantov(variants As List(Of ProductVariant), katalog As Guid)
        If ZoznamVariantov Is Nothing Then Exit Sub
        Dim zoznamVar As List(Of ProductVariant) = (From k In ZoznamVariantov Where k.Katalog = katalog).ToList
        For Each var In zoznamVar
            NaplnZoznamSklKariet(var.Stock, var.VariantId)
            variants.Add(var)
        Next
    End Sub

    ''' <summary>
    ''' Adds one Slovak translation with the catalog name and description and an empty short
    ''' description.
    ''' </summary>
    Private Sub NaplnZoznamPrekladov(zoznamPrekladov As ICollection(Of ProductTranslation), katalog As tKatalog)
        zoznamPrekladov.Add(New ProductTranslation() With {.Language = "sk", .DisplayName = katalog.Nazov, .Description = katalog.Popis, .DescriptionShort = ""})
    End Sub

    ''' <summary>
    ''' Returns one entry per price CenyStav.OdberateliaCeny returns for this catalog and card. The
    ''' cheaper default price wins unless the price comes from an individual list and the global
    ''' PonukatVzdyCenuIndZakCennika setting is on. For example, with a customer base of 9.50 and a
    ''' default base of 8.00 in the same currency, 8.00 and its VAT price are reported.
    ''' </summary>
    Private Sub NaplnZoznamZakaznickychCien(p As Product, katalog As tKatalog, karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean)
        Dim CenyNaKarte As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)

        For Each Cena In CenyStav.OdberateliaCeny(katalog, karta, BezDPH, SDPH, CenaZCennika)
            Dim CenaZCenyOdberatela As Decimal = Cena.CenaBezDPH
            Dim CenaZCenyOodberatelaSPDH As Decimal = Cena.CenaDPH
            If Not (Cena.JeZIndividCennika AndAlso katalog.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PonukatVzdyCenuIndZakCennika) Then
                ' Among the default prices already in the product, only those with a nonzero base
                ' and the customer's currency count, and the cheapest base is taken.
                Dim CenaOstreAkcie = (From dp As ProductDefaultPrice In p.Prices
                                      Where dp.Base <> 0 AndAlso dp.Currency = Cena.Mena Order By dp.Base).FirstOrDefault
                If CenaOstreAkcie IsNot Nothing Then       'ak sa najdu AKCIE, tak sa pouzije cena z akcie
                    If CenaOstreAkcie.Base < Cena.CenaBezDPH Then
                        CenaZCenyOdberatela = CenaOstreAkcie.Base
                        CenaZCenyOodberatelaSPDH = CenaOstreAkcie.WithVAT
                    End If
                End If
            End If
            Dim CustomerPrice As New ProductCustomerPrice With {.PriceType = Cena.DruhCeny, .Base = CenaZCenyOdberatela, .WithVAT = CenaZCenyOodberatelaSPDH, .CustomerId = Cena.Oid, .Currency = Cena.Mena, .CustomerDicount = Cena.TOZ}

            p.CustomerPrices.Add(CustomerPrice)
        Next
    End Sub

    ''' <summary>
    ''' CheckedOid holds category Guids separated by semicolons. Guid.Parse throws on any segment
    ''' that is not a Guid, including an empty one left by a trailing semicolon.
    ''' </summary>
    Private Sub NaplnZoznamKategorii(zoznamKategorii As ICollection(Of Guid), katalog As tKatalog)
        If String.IsNullOrEmpty(katalog.CheckedOid) = True Then Exit Sub
        Dim kategorie() As String = katalog.CheckedOid.Split(";"c)
        For Each i1 In kategorie
            zoznamKategorii.Add(Guid.Parse(i1))
        Next
    End Sub

    ''' <summary>
    ''' NechcemCennik is set on the shared pricing object before NajlepsiaCena is read, so the flag
    ''' applies to that price. The default False allows price lists to be searched.
    ''' </summary>
    Friend Function DajNajlepsiuCenu(katalog As tKatalog, Optional vypniHladanieVCennikoch As Boolean = False) As Decimal
        Dim Pomocny As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)
        Pomocny.NechcemCennik = vypniHladanieVCennikoch
        Return ZaokruhliCenu(katalog.NajlepsiaCena)
    End Function
    ''' <summary>
    ''' Converts between base and VAT price with the given rate in the shop's direction. Zhora goes
    ''' through PrepoctyOasis.VypocitajCenyZhora and any other mode through VypocitajCenyZdola. The
    ''' counterpart is read from the first variable and rounded.
    ''' </summary>
    Private Function DajNajlepsiuCenu2(DphSadzba As tDphSadzba, cena As Decimal) As Decimal
        Dim DphSadzbaText As Decimal

        If dp.CenaVypocet = eDphVypocet.Zhora Then
            PrepoctyOasis.VypocitajCenyZhora(DphSadzbaText, cena, DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, False)
        Else
            PrepoctyOasis.VypocitajCenyZdola(cena, DphSadzbaText, DphSadzba, 0, Zaokruhlenie, False)
        End If
        Return ZaokruhliCenu(DphSadzbaText)
    End Function
    ''' <summary>
    ''' Card version of the catalog overload. The flag is set on the object taken from the card's
    ''' own session.
    ''' </summary>
    Friend Function DajNajlepsiuCenu(karta As tKarta, Optional ByVal vypniHladanieVCennikoch As Boolean = False) As Decimal
        Dim Pomocny As CenyNaKarte = DirectCast(karta.Uow.PomocnyObjekt, CenyNaKarte)
        Pomocny.NechcemCennik = vypniHladanieVCennikoch
        Return ZaokruhliCenu(karta.NajlepsiaCena)
    End Function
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
    ''' Uses the first packaging unit of type Balenie that has an Obal. Its name goes to DepositName
    ''' and its rounded best price is returned. Without such a unit nothing is assigned, and the
    ''' Decimal result is 0.
    ''' </summary>
    Private Function DajObalDefaultCenuBezDPH(katalog As tKatalog, p As Product) As Decimal
        If (From x In katalog.VsetkyMJ Where x.Typ = eTypMJ.Balenie AndAlso x.Obal IsNot Nothing).Any Then

            Dim obal = (From x In katalog.VsetkyMJ Where x.Typ = eTypMJ.Balenie AndAlso x.Obal IsNot Nothing Select x.Obal.Nazov, x.Obal.NajlepsiaCena).FirstOrDefault
            p.DepositName = obal.Nazov
            Return ZaokruhliCenu(obal.NajlepsiaCena)
        End If
    End Function

    Private Function DajDefaultCenuSDPH(katalog As tKatalog) As Decimal
        Return ZaokruhliCenu(katalog.PlatnaCenaSDPH)
    End Function

    ''' <summary>
    ''' When the rounding setting's integer value is 999 the amount is returned unchanged. Any other
    ''' value is passed as the second argument to Matematicke.Round2.
    ''' </summary>
    Private Function ZaokruhliCenu(vrat As Decimal) As Decimal
        Dim Zaok As eZaokruhlenie = Me.Zaokruhlenie
        If CInt(Zaok) <> 999 Then
            vrat = Matematicke.Round2(vrat, CInt(Zaok))
        End If
        Return vrat
    End Function

    ''' <summary>
    ''' Reads the price type from a member whose name is built from "DruhCeny", the integer of the
    ''' current price level, and "Neviazana" for cards. For example, level value 2 on a card reads
    ''' DruhCeny2Neviazana. When a price list other than the card type supplied the price, that
    ''' list's type from zoznamCennikov replaces it.
    ''' </summary>
    Friend Function DajDefaultPriceType(KatOrKarta As XPObjectObneDor, CenyNaKarte As CenyNaKarte) As ProductPriceType
        Dim lNez As String = ""
        If TypeOf (KatOrKarta) Is tKarta Then lNez = "Neviazana"
        Dim druh As eDruhCeny = CType(KatOrKarta.GetMemberValue("DruhCeny" & CInt(CenyNaKarte.CenovaHladina).ToString & lNez), eDruhCeny)

        ' When no price list was used, the ?. comparison yields Nothing, the If treats it as
        ' False, and the member's type is kept. A list missing from zoznamCennikov yields the
        ' enum's default value.
        If CenyNaKarte.PouzitaCenaZCennika?.Typ <> tCennik.eTypCennika.CenaZKarty Then
            druh = (From d In zoznamCennikov Where d.Oid = CenyNaKarte.PouzitaCenaZCennika.Oid Select d.DruhCeny).FirstOrDefault
        End If

        Return DajProductPriceType(druh)
    End Function

    ''' <summary>
    ''' Values not listed fall back to Standard.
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
                Return ProductPriceType.Standard    ' nieje ani definovana spec cena ani standard cena tak vrati default typ = standard
        End Select
    End Function

    ''' <summary>
    ''' Price list Oid and type projected in GetProducts, so DajDefaultPriceType can look up the
    ''' type without loading the full list.
    ''' </summary>
    Friend Class CennikHlp
        Friend Oid As Guid
        Friend DruhCeny As eDruhCeny
    End Class
End Class
