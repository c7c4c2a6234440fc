Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>
''' The catalogue queries of ProductHelper that its other parts call: which catalogue items the web shop exports
''' (the items enabled for the shop, as ProductHelperV1 and 045's helpers choose them), their warehouse cards in the
''' shop's export warehouses, parameters and pictures, and the price helper (CenyNaKarte) kept on the unit of work.
''' </summary>
Partial Public Class ProductHelper
    Inherits ProductHelperBase

    ''' <summary> The export warehouses of the web shop (KartyExpSklady holds their Oids). </summary>
    Private Function DajSkladyExportu(uow As UnitOfWorkEcoSun) As List(Of tSklad)
        Dim sklady As String = dp.WebObchod.KartyExpSklady
        Return (From skl In uow.Query(Of tSklad)() Select skl).ToList().Where(Function(s) sklady IsNot Nothing AndAlso sklady.Contains(s.Oid.ToString)).ToList()
    End Function

    ''' <summary> The items enabled for this shop, chosen by one Oid, a list of Oids, or changed after a date (per sposob). </summary>
    Private Function DajKatalogyObchodu(Oid As Guid, datum As Date, Oids As List(Of Guid), sposob As eProductChange, uow As UnitOfWorkEcoSun, Optional LenSoSkupinami As Boolean = False) As List(Of tKatalog)
        Dim obchod As String = dp.WebObchod.Oid.ToString
        Dim q As IQueryable(Of tKatalog) = From o In uow.Query(Of tKatalog)() Where o.WebObchod AndAlso o.VariantRodic Is Nothing Select o
        ' A list of Oids takes precedence over a single Oid, as in 045's helpers.
        If Oids IsNot Nothing Then
            q = q.Where(Function(x) Oids.Contains(x.Oid))
        ElseIf Oid <> Guid.Empty Then
            q = q.Where(Function(x) x.Oid = Oid)
        End If
        If datum <> Nothing AndAlso sposob <> eProductChange.Stock Then
            q = q.Where(DajWhereDatumuZmenyPreKatalog(datum, sposob = eProductChange.Properties))
        End If
        Dim zoznam As List(Of tKatalog) = q.ToList().Where(Function(k) k.WebObchody IsNot Nothing AndAlso k.WebObchody.Contains(obchod)).ToList()
        If LenSoSkupinami Then zoznam = zoznam.Where(Function(k) k.KartaSkupina IsNot Nothing).ToList()
        If datum <> Nothing AndAlso sposob = eProductChange.Stock Then
            ' Stock changes: the items whose cards in the export warehouses changed after the date.
            Dim sklady As List(Of tSklad) = DajSkladyExportu(uow)
            Dim zmenene As New HashSet(Of Guid)((From k In uow.Query(Of tKarta)() Where k.LogDatumVytvorenia > datum Or k.LogDatumZmeny > datum Select k).ToList().
                                                 Where(Function(k) sklady.Contains(k.Sklad)).Select(Function(k) If(k.Katalog.VariantRodic IsNot Nothing, k.Katalog.VariantRodic.Oid, k.Katalog.Oid)))
            zoznam = zoznam.Where(Function(k) zmenene.Contains(k.Oid)).ToList()
        End If
        Return zoznam
    End Function

    Private Function DajKatalogOid(uow As UnitOfWorkEcoSun, datum As Date, sposob As eProductChange, LenSoSkupinami As Boolean) As List(Of Guid)
        Return DajKatalogyObchodu(Guid.Empty, datum, Nothing, sposob, uow, LenSoSkupinami).Select(Function(k) k.Oid).Distinct().ToList()
    End Function

    ''' <summary>
    ''' The items to export; also keeps the cards GetProducts prices from: the cards of the shop's unbound warehouses
    ''' (their items are exported first, priced from the card) and the kit cards.
    ''' </summary>
    Private Function DajKatalog(Oid As Guid, datum As Date, Oids As List(Of Guid), sposob As eProductChange, uow As UnitOfWorkEcoSun) As List(Of tKatalog)
        Dim katalogy As List(Of tKatalog) = DajKatalogyObchodu(Oid, datum, Oids, sposob, uow)
        Dim oidy As New HashSet(Of Guid)(katalogy.Select(Function(k) k.Oid))
        Dim sklady As List(Of tSklad) = DajSkladyExportu(uow)
        Dim karty As List(Of tKarta) = (From k In uow.Query(Of tKarta)() Select k).ToList().Where(Function(k) sklady.Contains(k.Sklad) AndAlso k.Katalog IsNot Nothing AndAlso oidy.Contains(k.Katalog.Oid)).ToList()

        zoznamNeviazanychSklKariet = karty.Where(Function(k) k.Sklad.Neviazany).ToList()
        zoznamNeviazanychKatalog = zoznamNeviazanychSklKariet.Select(Function(k) k.Katalog).Distinct().ToList()
        zoznamKarietSady = karty.Where(Function(k) k.Typ = eTypKarty.Sada).ToList()
        ZoznamProductStock = DajStavy(uow, oidy, sklady)

        ' Items with an unbound card are exported from their card, so they are not listed twice.
        Return katalogy.Except(zoznamNeviazanychKatalog).ToList()
    End Function

    ''' <summary> The stocks of the given items (and of their variants) in the export warehouses. </summary>
    Private Function DajStavy(uow As UnitOfWorkEcoSun, oidy As HashSet(Of Guid), sklady As List(Of tSklad)) As List(Of ProductStock)
        Dim karty = (From k In uow.Query(Of tKarta)() Select k).ToList().Where(Function(k) sklady.Contains(k.Sklad) AndAlso k.Katalog IsNot Nothing AndAlso
                        (oidy.Contains(k.Katalog.Oid) OrElse (k.Katalog.VariantRodic IsNot Nothing AndAlso oidy.Contains(k.Katalog.VariantRodic.Oid))))
        Return karty.Select(Function(k) New ProductStock With {
                    .WarehouseCode = k.Sklad.Cislo,
                    .Disposable = k.DisponibilnyStav,
                    .StockLevel = k.Stav,
                    .Contracted = k.Kontrahovane,
                    .KartaOid = k.Oid,
                    .Typ = k.Typ,
                    .Neviazany = k.Sklad.Neviazany,
                    .ProductId = k.Katalog.Oid,
                    .VarantRodic = If(k.Katalog.VariantRodic IsNot Nothing, k.Katalog.VariantRodic.Oid, Guid.Empty)
                }).ToList()
    End Function

    ''' <summary> The stock list of one item (or variant): from the stocks already read, else from its cards. </summary>
    Private Sub NaplnZoznamSklKariet(zoznamSkladov As ICollection(Of ProductStock), katalog As Guid, uow As UnitOfWorkEcoSun)
        If ZoznamProductStock Is Nothing Then ZoznamProductStock = DajStavy(uow, New HashSet(Of Guid) From {katalog}, DajSkladyExportu(uow))
        For Each s In ZoznamProductStock.Where(Function(x) x.ProductId = katalog)
            PridajMozneVyrobit(s, katalog, uow)
            zoznamSkladov.Add(s)
        Next
    End Sub

    ''' <summary> The items with their stocks (the stock list GetProductStocks fills per item and variant). </summary>
    Private Function DajKatalogStav(Oid As Guid, datum As Date, Oids As List(Of Guid), sposob As eProductChange, uow As UnitOfWorkEcoSun) As List(Of Product)
        Dim katalogy As List(Of tKatalog) = DajKatalogyObchodu(Oid, datum, Oids, sposob, uow)
        ZoznamProductStock = DajStavy(uow, New HashSet(Of Guid)(katalogy.Select(Function(k) k.Oid)), DajSkladyExportu(uow))
        Return katalogy.Select(Function(k) New Product With {.ProductId = k.Oid, .ProductCode = k.Cislo, .Name = k.Nazov, .EAN = k.EAN}).ToList()
    End Function

    ''' <summary> The items with their parameters (group, name, type and values). </summary>
    Private Function DajKatalogParametre(Oid As Guid, datum As Date, Oids As List(Of Guid), sposob As eProductChange, uow As UnitOfWorkEcoSun) As List(Of Product)
        Dim zoznam As New List(Of Product)
        For Each k In DajKatalogyObchodu(Oid, datum, Oids, sposob, uow)
            Dim p As New Product With {.ProductId = k.Oid, .ProductCode = k.Cislo, .Name = k.Nazov, .EAN = k.EAN}
            For Each par As tKatalogParameter In k.Parametre.OrderBy(Function(x) x.Poradie)
                If par.Parameter Is Nothing Then Continue For
                p.Parameters.Add(New ProductParameter With {
                    .ProductId = k.Oid,
                    .ParameterId = par.Parameter.Oid,
                    .ParameterName = par.Parameter.Parameter,
                    .ParameterGroupName = par.Parameter.Skupina?.Nazov,
                    .ParameterType = DajTypParametra(par.Parameter.Typ),
                    .Values = If(par.Parameter.Typ = eParameterTyp.ViacHodnotZoZoznamu AndAlso par.Hodnota IsNot Nothing,
                                 par.Hodnota.Split(";"c).Select(Function(h) h.Trim).Where(Function(h) h <> "").ToList(),
                                 New List(Of String) From {par.Hodnota})
                })
            Next
            zoznam.Add(p)
        Next
        Return zoznam
    End Function

    Private Shared Function DajTypParametra(typ As eParameterTyp) As ProductParameterType
        Select Case typ
            Case eParameterTyp.Cislo : Return ProductParameterType.Number
            Case eParameterTyp.Datum : Return ProductParameterType.DateTime
            Case eParameterTyp.Logicky : Return ProductParameterType.Logical
            Case Else : Return ProductParameterType.Text
        End Select
    End Function

    ''' <summary>
    ''' The price helper for a price level, kept on the unit of work (the price methods read it from there); a new one
    ''' when asked for or when none is kept yet. Also sets the rounding of sales prices.
    ''' </summary>
    Private Function NastavCenyNaKarte(uow As UnitOfWorkEcoSun, hladina As eCenoveHladiny, NovaInstancia As Boolean) As CenyNaKarte
        Dim ceny As CenyNaKarte
        If uow.PomocnyObjekt Is Nothing OrElse NovaInstancia OrElse Not TypeOf uow.PomocnyObjekt Is CenyNaKarte Then
            ceny = New CenyNaKarte(False)
        Else
            ceny = DirectCast(uow.PomocnyObjekt, CenyNaKarte)
        End If
        ceny.ZaDatum = Now.Date
        ceny.CenovaHladina = hladina
        ceny.CenaVypocet = dp.CenaVypocet
        ceny.OidMenyZaCenu = Guid.Empty
        ceny.PripravPoliaPreCenuKarty(uow)
        uow.PomocnyObjekt = ceny
        Zaokruhlenie = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        Return ceny
    End Function

    ''' <summary> The item's pictures (from the picture folder of the environment); ImageId is the picture's ID, which GetImageStream looks up. </summary>
    Private Sub NaplnZoznamObrazkov(zoznamObrazkov As ICollection(Of ProductImage), katalog As tKatalog)
        For Each x In katalog.Obrazky(dp.CestaPreObrazky)
            zoznamObrazkov.Add(New ProductImage With {
                .Obrazok = x,
                .ImageId = x.ID,
                .Name = x.Nazov,
                .Size = x.Velkost,
                .Width = x.Sirka,
                .Height = x.Vyska,
                .DateChanged = x.DatumZmeny,
                .Type = x.TypSuboru
            })
        Next
    End Sub

End Class
