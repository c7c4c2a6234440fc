' Reads and writes sales orders for one data environment, which is named by the id passed to the
' constructor and resolved on first use. Reading maps stored order documents, with their lines,
' linked invoices and parcel numbers, into OrderInfo or OrderState objects, and each public query
' opens its own unit of work. UlozObjednavku builds a new order document in a single unit of work.
' It sets the customer and addresses, then the lines, each resolved to a stock card and possibly
' split across warehouses, then recalculates, applies customer-card credit and adds a correction
' VAT line, and commits only when those steps succeeded. Line splitting shares the Zostatok and
' Sklady fields between PridajPolozku, DajVydaj and the card lookup, so the order of those calls
' matters.
Imports System.Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering


Partial Public Class OrderHelper : Inherits DokladHelper
    ''' <summary>
    ''' Environment id from the constructor; dp turns it into the environment object on first read.
    ''' </summary>
    Private DpId As String
    ''' <summary>
    ''' Warehouse codes whose card stock DajVydaj has used up completely; the card lookup skips
    ''' these warehouses, so the next split line comes from a different warehouse.
    ''' </summary>
    Private Sklady As List(Of String)
    ''' <summary>
    ''' Quantity of the current item still to be placed on lines while splitting by stock is on.
    ''' DajVydaj lowers it, and PridajPolozku keeps adding lines while it stays positive.
    ''' </summary>
    Private Zostatok As Decimal

    Public Sub New(ByVal id As String)
        MyBase.New()
        DpId = id
    End Sub

    Private _dp As DatoveProstredie
    ''' <summary>
    ''' Cached after the first read; AplikaciaData and every unit of work in this class depend on
    ''' it.
    ''' </summary>
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If (_dp Is Nothing) Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If

            Return _dp
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Application data of the environment, cached after the first read; every UnitOfWorkEcoSun
    ''' here is built from it.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData
            End If

            Return _aplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when no order document has the key. The mapping runs inside the Using block
    ''' because DajOrder loads related objects through the same unit of work.
    ''' </summary>
    Public Function GetOrder(ByVal OrderId As Guid) As OrderInfo
        Dim ret As OrderInfo = Nothing
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim obj = uow.GetObjectByKey(Of tDokladODPFV)(OrderId)
            If obj IsNot Nothing Then
                ret = DajOrder(obj)
            End If
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' Collects the customer's orders from each accounting year that starts in or after FromDate's
    ''' year, then sorts all of them together by creation date.
    ''' </summary>
    Public Function GetOrders(ByVal ico As String, ByVal FromDate As Date) As List(Of OrderInfo)
        Dim ret As List(Of OrderInfo)

        Dim list As New List(Of OrderInfo)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' A default Date means no lower bound was given, so the search starts on 1 January of
            ' the application's current year.
            If FromDate = Nothing Then
                FromDate = New Date(CInt(uow.AplikaciaData.Rok), 1, 1)
            End If

            ' Year names are taken newest first; DajUowRok opens a unit of work for each year and
            ' may return the main unit of work itself.
            Dim NazvyRokov = (From Roky In New XPQuery(Of tUctovnyRok)(uow) Where Roky.Zaciatok.Year >= FromDate.Year Select Roky.Nazov Order By Nazov Descending).ToList
            For Each Rok In NazvyRokov
                Dim uowRok = dp.DajUowRok(uow, Rok)
                ' Keeps only documents flagged as orders for the given ICO. The limit is exactly
                ' one day before FromDate, so documents dated on FromDate's own day are kept
                ' whatever their time.
                Dim query0 = From o In uowRok.Query(Of tDokladODPFV)() Where (o.OBJ And o.Organizacia.ICO = ico And o.Datum > FromDate.AddDays(-1))
                Dim query = (From o In query0 Order By o.CisloOBJ Select o).ToList
                For Each obj In query
                    Dim itm = DajOrder(obj)
                    list.Add(itm)
                Next

                ' Only a separate per-year unit of work is disposed here; the main one belongs to
                ' the Using block and is still needed for the next year.
                If uowRok IsNot uow Then uowRok.Dispose()
            Next
        End Using

        ' Within a year the orders come sorted by internal number; this final sort by Created
        ' merges all years into one chronological list.
        ret = list.OrderBy(Function(x) x.Created).ToList()
        Return ret
    End Function


    ''' <summary>
    ''' Builds the public view of one order document. Related objects are read through the
    ''' document's own unit of work, so that unit of work must still be open.
    ''' </summary>
    Private Function DajOrder(ByVal obj As tDokladODPFV) As OrderInfo
        Dim uow = obj.Uow

        Dim item As New OrderInfo
        item.OrderId = obj.Oid
        item.InternalOrderNumber = obj.cisloOBJ
        item.OrderNumber = obj.VS_OBJ
        item.Created = obj.Datum
        item.ExpeditionDate = obj.DatumExpedicie
        item.TotalPrice = obj.Zaklad
        item.TotalPriceVAT = obj.Celkom
        item.TotalPriceFC = obj.CmZaklad
        item.TotalPriceVATFC = obj.CmCelkom
        item.DeliveryMethod = obj.Doprava?.Nazov
        item.PaymentMethod = obj.FormaUhrady
        item.Status = obj.StavOBJ
        item.StatusOD = obj.StavOD?.Popis
        item.Comment = obj.PoznamkaText
        item.Customer = CustomerHelper.DajZakaznikaInfo(obj.Organizacia, uow)
        item.BillingAddress = CustomerHelper.DajAdresu(obj.FakturacnaAdresa)
        item.ShippingAddress = CustomerHelper.DajAdresu(obj.AdresaDorucenia)
        item.PacketaPickupPoint = obj.PacketaVydajneMiesto
        ' Consignee is filled only when the delivery address belongs to a premises (Prevadzka).
        If obj.AdresaDorucenia?.Prevadzka IsNot Nothing Then
            item.Consignee = CustomerHelper.DajPrevadzkuInfo(obj.AdresaDorucenia.Prevadzka)
        End If

        item.Items = New List(Of OrderItem)
        For Each ol As tPolOPF In obj.Polozky
            ' Skips lines that have no quantity, no net total and no stock card at all; a line is
            ' returned as soon as any one of the three is set.
            If ol.Vydaj = 0 And ol.SpoluBezDPH = 0 And ol.SkladKarta Is Nothing Then
                Continue For
            End If
            Dim it As New OrderItem
            it.ProductId = If(ol.Katalog Is Nothing, Guid.Empty, ol.Katalog.Oid)
            ' The line's own code and name win. The catalogue values are used only when the line's
            ' own value is empty, and an empty string is used when there is no catalogue.
            it.ProductCode = If(ol.Cislo.IsEmpty, If(ol.Katalog Is Nothing, "", ol.Katalog.Cislo), ol.Cislo)
            it.ProductName = If(ol.Popis.IsEmpty, If(ol.Katalog Is Nothing, "", ol.Katalog.Nazov), ol.Popis)
            If ol.Katalog IsNot Nothing Then
                it.Weight = ol.Katalog.Hmotnost
            End If
            it.Quantity = ol.Vydaj
            it.Delivered = ol.Dodane
            it.DeliveredCorrection = ol.DodaneKorekcia
            it.UnitPriceFC = ol.CmCenaBezDph
            it.UnitPriceVATFC = ol.CmCenaDph
            it.MeasureUnit = ol.MjPohybu?.Kod
            it.StockCode = If(ol.SkladKarta Is Nothing, "", ol.SkladKarta.Sklad.Cislo)
            it.UnitPrice = ol.CenaBezDph
            it.UnitPriceVAT = ol.CenaDph
            ' A line without a VAT rate reports 0.
            it.VATRate = If(ol.DphSadzba?.Percento, 0D)
            it.Comment = ol.PoznamkaText
            item.Items.Add(it)
        Next

        ' Invoices and Parcels stay Nothing when no follow-up documents are linked; otherwise both
        ' lists exist, though either may end up empty.
        If obj.DokladyFS.Count > 0 Then
            item.Invoices = New List(Of InvoiceFromOrder)
            item.Parcels = New List(Of Parcel)
            For Each polFS As tDokladOPF2FS In obj.DokladyFS
                ' Only linked documents carrying the FA flag count as invoices.
                If polFS.DokladFS.FA Then
                    item.Invoices.Add(New InvoiceFromOrder() With {
                        .InvoiceId = polFS.DokladFS.Oid,
                        .InvoiceNumber = polFS.DokladFS.CisloFa
                    })
                End If

                ' Parcel numbers come only from linked tDokladVE documents with a non-empty
                ' CisloBalika; one linked document can add both an invoice and a parcel.
                If TypeOf (polFS.DokladFS) Is tDokladVE Then
                    If CType(polFS.DokladFS, tDokladVE).CisloBalika.IsNotEmpty Then
                        item.Parcels.Add(New Parcel() With {.ParcelNumber = CType(polFS.DokladFS, tDokladVE).CisloBalika})
                    End If
                End If
            Next
        End If

        Return item
    End Function

    ''' <summary>
    ''' There are three modes. An empty Oid with no date returns every order; an empty Oid with a
    ''' date returns orders created or changed after it; a non-empty Oid returns at most that one
    ''' order and ignores the date.
    ''' </summary>
    Public Function GetOrderState(ByVal Oid As Guid, Optional ByVal datum As Date = Nothing) As List(Of OrderState)
        Dim ret As List(Of OrderState)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            If Oid.IsEmpty Then
                If datum = Nothing Then
                    ret = (From o In uow.Query(Of tDokladODPFV)() Where o.OBJ Select GetOrderState(o)).ToList
                Else
                    ret = (From o In uow.Query(Of tDokladODPFV)() Where o.OBJ And (o.LogDatumVytvorenia > datum Or o.LogDatumZmeny > datum) Select GetOrderState(o)).ToList
                End If
            Else
                ret = (From o In uow.Query(Of tDokladODPFV)() Where o.OBJ And o.Oid = Oid Select GetOrderState(o)).ToList
            End If
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' Matches on the external number VS_OBJ. The result is a list because the query does not
    ''' assume VS_OBJ is unique, and it is empty when nothing matches.
    ''' </summary>
    Public Function GetOrderState(ByVal Cislo As String) As List(Of OrderState)
        Dim ret As List(Of OrderState)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ret = (From o In uow.Query(Of tDokladODPFV)() Where o.OBJ And o.VS_OBJ = Cislo Select GetOrderState(o)).ToList
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' Builds a slimmer view than DajOrder, with ids, numbers, status and parcel numbers only, and
    ''' no lines, invoices or customer.
    ''' </summary>
    Private Function GetOrderState(ByVal o As tDokladODPFV) As OrderState
        Dim ret As New OrderState
        ret.OrderId = o.Oid
        ret.OrderNumber = o.VS_OBJ?.ToString
        ' cisloOBJ is numeric and is returned as its string form.
        ret.InternalOrderNumber = o.cisloOBJ.ToString
        ret.Status = o.StavOBJ
        ret.StatusOD = o.StavOD?.Popis
        For Each polFS As tDokladOPF2FS In o.DokladyFS
            If TypeOf (polFS.DokladFS) Is tDokladVE Then
                If CType(polFS.DokladFS, tDokladVE).CisloBalika.IsNotEmpty Then
                    ret.Parcels.Add(New Parcel() With {.ParcelNumber = CType(polFS.DokladFS, tDokladVE).CisloBalika})
                End If
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' Creates or updates the document by OrderId and sets only number, type, status and the order
    ''' flag, then recalculates and commits. OrderNumber must convert with CDbl, or the call throws
    ''' before anything is committed.
    ''' </summary>
    Public Function OldUlozObjednavku(ByVal c As Order) As Boolean
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim obj As tDokladODPFV = uow.GetObjectByKey(Of tDokladODPFV)(c.OrderId)
            If obj Is Nothing Then
                obj = New tDokladODPFV(uow)
                obj.Oid = c.OrderId
            End If

            obj.cisloOBJ = CDbl(c.OrderNumber)

            ' Uses the first document type whose code equals the web shop's configured import
            ' type; the type is Nothing when no such code exists.
            obj.Typ = (From t In uow.Query(Of tDokladTyp)() Where t.Kod = dp.WebObchod.ObjImpTypDokladu Select t).FirstOrDefault
            obj.StavOBJ = tDokladOPF.eStavObjednavky.Vytvorena
            obj.Obj = True
            obj.Prepocet()
            uow.CommitChanges()
        End Using

        Return True
    End Function

    ''' <summary>
    ''' This path never updates an existing order: a live match is reported as OrderExists. Item1 of
    ''' the result carries the new document key and the total differences, and Item2 carries the
    ''' error code and message. Every early return leaves the unit of work uncommitted, so nothing
    ''' is saved.
    ''' </summary>
    Public Function UlozObjednavku(ByVal c As Order) As Tuple(Of OrderWriteResult, ErrorResult)
        Dim errResult As New ErrorResult()
        Dim writeResult As New OrderWriteResult()
        Dim ret As New Tuple(Of OrderWriteResult, ErrorResult)(writeResult, errResult)

        ' pokracovat records whether the customer, line and correction steps succeeded.
        ' NapocitajSadzbu marks that the matched document was deleted.
        Dim pokracovat = True
        Dim NapocitajSadzbu = False
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)

            If AreAllPropertiesEmpty(c) Then
                ret.Item2.ErrorCode = eErrorCode.EmptyObject
                ret.Item2.ErrorMessage = "Objednávka je prázdna (žiadne dáta)"
                Return ret
            End If

            Dim obj As tDokladODPFV = Nothing
            ' OrderId is preferred for matching; VS_OBJ is used only when no OrderId is supplied.
            If Not c.OrderId.IsEmpty Then
                obj = uow.GetObjectByKey(Of tDokladODPFV)(c.OrderId)
            ElseIf Not c.OrderNumber.IsEmpty Then
                obj = uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse("VS_OBJ = ?", c.OrderNumber))
            End If

            ' A deleted match is treated as no match. On a missing object obj?.IsDeleted yields
            ' Nothing, which If treats as False.
            If obj?.IsDeleted Then
                obj = Nothing
                NapocitajSadzbu = True
            End If
            If obj Is Nothing Then
                obj = New tDokladODPFV(uow)

                ' The new document keeps the caller's OrderId, unless the match was a deleted
                ' document still holding that key; then a fresh Guid is used.
                If Not c.OrderId.IsEmpty AndAlso Not NapocitajSadzbu Then
                    obj.Oid = c.OrderId
                Else
                    obj.Oid = Guid.NewGuid()
                End If
                ' The key is put into the result before any validation, so even a failing call
                ' reports it.
                ret.Item1.OasisOrderId = obj.Oid
                obj.VS_OBJ = c.OrderNumber

                Dim Typ As tDokladTyp = Nothing
                ' The order's own document type code is tried first, then the configured import
                ' type; the call fails when neither code exists.
                If c.DocumentType.IsNotEmpty Then
                    Typ = DajTypDokladu(uow, c.DocumentType)
                End If

                If Typ Is Nothing Then
                    Typ = DajTypDokladu(uow, dp.WebObchod.ObjImpTypDokladu)
                    If Typ Is Nothing Then
                        ret.Item2.ErrorCode = eErrorCode.Unexpected
                        ret.Item2.ErrorMessage = "Nie je určený typ dokladu"
                        Return ret
                    End If
                End If
                ' From here on every non-empty string property of the order, including nested
                ' values typed as Object, has gone through the environment's character conversion.
                c = KonvertujObjektNaKorektneRetazne(dp, c)

                obj.Typ = Typ
                obj.StavOBJ = tDokladOPF.eStavObjednavky.Vytvorena
                obj.Zdroj = eZdrojOBJD.EcoSunRAS
                obj.Obj = True
                obj.Datum = c.Created
                obj.DatumExpedicie = c.ExpeditionDate
                obj.ParcelID = c.ParcelShopID

                ' Used only in Roofing environments that have a notification template name. The
                ' first entry of the semicolon-separated list selects the status by its
                ' description.
                If dp.Roofing AndAlso AplikaciaData.Nastavenia.GlobalOasis.SablonaNotifikacieNazov.IsNotEmpty Then
                    obj.StavOD = uow.FindObject(Of tStavOD)(CriteriaOperator.Parse("Popis=?", AplikaciaData.Nastavenia.GlobalOasis.SablonaNotifikacieNazov.Split(";")(0)))
                End If

                obj.Poznamka = Retazce.Text2Rtf(c.Comment)

                ' NastavKurz is called whenever a currency code is given.
                If c.Currency.IsNotEmpty OrElse (c.Currency IsNot Nothing AndAlso c.Currency <> AplikaciaData.Nastavenia.Global.DomacaMena?.KodMeny) Then
                    NastavKurz(c.Currency, obj)
                End If
                If c.PaymentMethod = ePaymentMethod.OnlineBankTransfer OrElse dp.Baz Then
                    'ak je platba dopredu nastavi sa priznak ci je sparovana platba
                    obj.PF = True
                End If
                If c.PaymentMethod = ePaymentMethod.OnlineBankTransfer Or c.PaymentMethod = ePaymentMethod.OnlinePaid OrElse dp.Baz Then
                    'nastavit variabilny symbol podla VS_OBJ
                    obj.VS = obj.VS_OBJ
                End If


                ' A failed customer step does not stop the method. The remaining fields and lines
                ' are still filled in, but pokracovat then blocks the commit, and a later step may
                ' overwrite the error in Item2.
                If Not PridajOdberatela(c, obj, ret) Then pokracovat = False

                Dim pom As Integer
                ' FormaUhrady is set only when the payment method converts to an integer;
                ' otherwise it keeps its default.
                If Integer.TryParse(c.PaymentMethod, pom) Then obj.FormaUhrady = pom
                If c.DeliveryMethod.IsNotEmpty Then obj.Doprava = DataSpolFun.GetObject(Of tDoprava)("Nazov", c.DeliveryMethod, uow, True)
                obj.PacketaVydajneMiesto = c.PacketaPickupPoint

                If c.ProfitCentreCode.IsNotEmpty Then
                    ' The profit centre is looked up by code. The customer's own HS is used when
                    ' no code is given or the lookup finds nothing.
                    obj.HS = DataSpolFun.GetObject(Of tHS)("Cislo", c.ProfitCentreCode, uow, False)
                End If
                If obj.HS Is Nothing AndAlso obj.Organizacia?.HS IsNot Nothing Then
                    obj.HS = obj.Organizacia.HS
                End If

                ' PridajPolozky stops at the first line that cannot be added. Lines created before
                ' it remain on the document but are never committed.
                If Not PridajPolozky(c, obj, ret) Then pokracovat = False

                ' For MelreZo a service case is linked as a job. It needs at least one line on
                ' the order, because its description is taken from the first line's name.
                If dp.MelreZo Then
                    Dim Pripad As New tPripad(uow)
                    Pripad.Typ = eTypPripadu.Servis
                    Pripad.Organizacia = obj.Organizacia
                    Pripad.Popis = CType(obj.Polozky(0), tPol).Nazov
                    ' A fixed status key is tried first. When no object has that key, the first
                    ' status whose text contains the phrase is used, and the status can still stay
                    ' Nothing.
                    Dim ZakazkaID As Guid = Guid.Parse("cc580be5-1053-4df9-bb71-8f4027c1a7f3")
                    Pripad.Stav = uow.GetObjectByKey(Of tStavPripadu)(ZakazkaID)
                    If Pripad.Stav Is Nothing Then
                        Pripad.Stav = (From st In New XPQuery(Of tStavPripadu)(uow) Where st.Stav.Contains("E-shop čaká sa platba")).FirstOrDefault
                    End If
                    Pripad.SledovatAkoZakazku = True
                    obj.Zakazka = Pripad
                End If

                ' The order of steps matters. Totals are recalculated first, because the
                ' customer-card movement uses the new Celkom. The supplied totals are then
                ' compared and a correction is added, followed by another recalculation.
                If pokracovat Then
                    obj.Prepocet()
                    obj = UplatnenieZakaznickejKarty(c, uow, obj)

                    If TrebaKorekcnuPolozku(c, obj) Then
                        If UrobKorekcnuPolozku(obj, c, ret) Then
                            obj.Prepocet()
                        Else
                            pokracovat = False
                        End If
                    End If

                    If pokracovat Then uow.CommitChanges()
                End If
            Else
                ' When a live document already matches, nothing is written; its key comes back
                ' together with OrderExists.
                ret.Item1.OasisOrderId = obj.Oid
                ret.Item2.ErrorCode = eErrorCode.OrderExists
                ret.Item2.ErrorMessage = $"Objednávka {c.OrderNumber}, Oid={obj.Oid.ToString} nebola zapísaná, pretože už existuje"
            End If
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' Links the card found by number, and does nothing when no card matches. Both movements are
    ''' written against the order's total. AppliedCredit is always written as a decrease, so 50
    ''' becomes -50 and -50 stays -50, while NewCredit keeps its sign.
    ''' </summary>
    Private Shared Function UplatnenieZakaznickejKarty(c As Order, uow As UnitOfWorkEcoSun, obj As tDokladODPFV) As tDokladODPFV

        If c.CustomerCardNumber.IsNotEmpty Then
            Dim zk As tZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse("Cislo = ?", c.CustomerCardNumber))
            If zk IsNot Nothing Then
                obj.ZakaznickaKarta = zk
                If c.AppliedCredit <> 0 Then
                    Dim ZmenaStavu As Decimal = IIf(c.AppliedCredit < 0, c.AppliedCredit, -1 * c.AppliedCredit)
                    obj.ZakaznickaKartaPohybZapis(ZmenaStavu, obj.Celkom)
                End If
                If c.NewCredit <> 0 Then
                    obj.ZakaznickaKartaPohybZapis(c.NewCredit, obj.Celkom)
                End If
            End If
        End If

        Return obj
    End Function

    ''' <summary>
    ''' Returns the first document type with that code, or Nothing.
    ''' </summary>
    Function DajTypDokladu(uow As UnitOfWorkEcoSun, typ As String) As tDokladTyp
        Return (From t In uow.Query(Of tDokladTyp)() Where t.Kod = typ Select t).FirstOrDefault
    End Function

    ''' <summary>
    ''' Foreign-currency orders are never corrected, and a supplied total of zero counts as not
    ''' given. Example: TotalPrice 100, computed Zaklad 99.98 and TotalPriceVAT 0 returns True from
    ''' the net difference alone.
    ''' </summary>
    Private Function TrebaKorekcnuPolozku(ByVal c As Order, ByVal obj As tDokladODPFV) As Boolean
        If obj.CudziaMena Then Return False

        Dim ret As Boolean = (
                (c.TotalPrice <> 0 And obj.Zaklad <> c.TotalPrice) Or
                (c.TotalPriceVAT <> 0 And obj.Celkom <> c.TotalPriceVAT)
            )

        Return ret
    End Function

    Private Function PridajPolozky(ByVal c As Order, ByVal obj As tDokladODPFV, ByRef t As Tuple(Of OrderWriteResult, ErrorResult)) As Boolean
        For Each pol As OrderItem In c.Items
            If Not PridajPolozku(c, pol, obj, t) Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Adds the line for one order item, plus extra lines when the quantity is split by warehouse
    ''' stock. It returns False only when no stock card is found; a packaging error is recorded in
    ''' Item2 but still returns True.
    ''' </summary>
    Private Function PridajPolozku(ByVal c As Order, ByVal itm As OrderItem, ByVal obj As tDokladODPFV, ByRef t As Tuple(Of OrderWriteResult, ErrorResult)) As Boolean
        Dim uow As UnitOfWorkEcoSun = obj.Uow

        Dim ol As New tPolOPF(uow)
        ol.SetDokladFenrevel(obj)
        'Sklad Zalezi od toho ci bude WO v stave, alebo nie.
        ol.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow, Nothing, dp.WebObchod.ObjImpRozdelitPodlaStavov)
        ' When splitting is off Zostatok is not set here and DajVydaj is not called, so Zostatok
        ' stays zero and the loop at the end does not run.
        If dp.WebObchod.ObjImpRozdelitPodlaStavov Then
            Zostatok = itm.Quantity
        End If
        ' This retry drops the positive-stock filter, so the line can still get a card when no
        ' warehouse has stock; DajVydaj then works with that card's zero or negative stock.
        If ol.SkladKarta Is Nothing AndAlso dp.WebObchod.ObjImpRozdelitPodlaStavov Then
            ol.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow)
        End If
        If ol.SkladKarta Is Nothing Then
            t.Item2.ErrorCode = eErrorCode.MissingProduct
            t.Item2.ErrorMessage = $"Nenájdená karta {itm.ProductCode} v sklade {dp.WebObchod.ObjImpSklad}"
            Return False
        End If

        If ol.SkladKarta Is Nothing Then
            ol.SkladKarta = DajBodkovu(itm, uow)
        End If

        ol.Hmotnost = itm.Weight
        ' An empty code falls back to the catalogue number. A given code is cut to the column's
        ' maximum length and then converted like other strings; the name below follows the same
        ' rule.
        If itm.ProductCode.IsEmpty Then
            ol.Cislo = ol.Katalog.Cislo
        Else
            ol.Cislo = Left(itm.ProductCode, AplikaciaData.GetMaxPropertySize(GetType(tPol), "Cislo", False))
            ol.Cislo = DajKorektnyRetazec(ol.Cislo)
        End If
        ' Miverio always uses the catalogue name.
        If itm.ProductName.IsEmpty Or dp.Miverio Then
            ol.Nazov = ol.Katalog.Nazov
        Else
            ol.Nazov = Left(itm.ProductName, AplikaciaData.GetMaxPropertySize(GetType(tPol), "Nazov", False))
            ol.Nazov = DajKorektnyRetazec(ol.Nazov)
        End If
        ' Rounding stays off while prices and quantities are assigned and is switched back on
        ' before the sets are generated.
        ol.Nezaokruhlovat = True

        ' Starts from the catalogue's base unit. A matching alternative unit in the item replaces
        ' it below, but only when that unit differs from the base one.
        ol.MJ = ol.SkladKarta.Katalog.MJ

        Dim MJPV_Vyhradna As Boolean = False
        Dim MJPV_AjDodatocna As Boolean = False
        Dim MJPV_Baleniova As Boolean = False
        If itm.MeasureUnit.IsNotEmpty Then
            Dim pv As tMjPV = ol.Katalog.VsetkyMJ.Cast(Of tMjPV).Where(Function(m) m.MJ.Kod = itm.MeasureUnit).FirstOrDefault
            If pv?.MJ IsNot Nothing Then
                If pv.MJ IsNot ol.Katalog.MJ Then
                    ol.MJPV = pv
                    ol.MJ = pv.MJ
                    MJPV_Vyhradna = True
                    MJPV_Baleniova = ol.MJPVJeBalenie
                End If
            End If
        End If

        ' For a foreign-currency order the item prices go into the currency fields. A zero net or
        ' gross price is recomputed from the other with the line's VAT rate, and domestic prices
        ' are derived only when the exchange rate is positive.
        If obj.CudziaMena Then
            ol.CmCenaBezDph = itm.UnitPrice
            ol.CmCenaDph = itm.UnitPriceVAT
            If itm.UnitPrice = 0 Then
                PrepoctyOasis.VypocitajCenyZhora(ol.CmCenaBezDph, ol.CmCenaDph, ol.DphSadzba, eCharakterCeny.Maloobchodná, 999, False)
            End If
            If itm.UnitPriceVAT = 0 Then
                PrepoctyOasis.VypocitajCenyZdola(ol.CmCenaBezDph, ol.CmCenaDph, ol.DphSadzba, eCharakterCeny.Veľkoobchodná, 999, False)
            End If

            If obj.Kurz > 0 Then
                obj.PrepocetPolozkyKurz(ol)
            End If
        Else
            'vždy priradiť cena 
            ol.CenaBezDph = itm.UnitPrice
            ol.CenaDph = itm.UnitPriceVAT
            ' The same recomputation is done for domestic prices: a zero net price uses the Zhora
            ' calculation and a zero gross price uses the Zdola calculation.
            If itm.UnitPrice = 0 Then
                PrepoctyOasis.VypocitajCenyZhora(ol.CenaBezDph, ol.CenaDph, ol.DphSadzba, eCharakterCeny.Maloobchodná, 999, False)
            End If
            If itm.UnitPriceVAT = 0 Then
                PrepoctyOasis.VypocitajCenyZdola(ol.CenaBezDph, ol.CenaDph, ol.DphSadzba, eCharakterCeny.Veľkoobchodná, 999, False)
            End If
        End If

        ' Sets the price per alternative unit by converting the net price through the unit's
        ' ratio.
        If ol.MJ IsNot ol.Katalog.MJ AndAlso ol.MJPV IsNot Nothing Then ol.Cena_mj = ol.MJPV.PrepocitajMJ(ol.CenaBezDph, False)
        ' When splitting applies, DajVydaj gives the line only as much as the card's stock allows;
        ' otherwise the line takes the full item quantity.
        If ol?.SkladKarta?.Sklad?.Cislo IsNot Nothing AndAlso ol.Katalog IsNot Nothing AndAlso dp.WebObchod.ObjImpRozdelitPodlaStavov Then
            'Stav bude upraveny tak aby sa vzal stav druheho skladu.
            ol = DajVydaj(ol)
        Else
            ol.Vydaj = itm.Quantity
            ol.Vydaj_mj = itm.Quantity
        End If

        ' With an alternative unit the quantity is set again. For a packaging unit the item
        ' quantity becomes the package count, and PrepocetMJ derives the rest. For other units it
        ' becomes Vydaj, and Vydaj_mj is converted from it.
        If MJPV_Vyhradna Then
            If MJPV_Baleniova Then
                ol.Balenie = itm.Quantity
                ol.PrepocetMJ(False)
            Else
                ol.Vydaj = itm.Quantity
                ol.Vydaj_mj = ol.MJPV.PrepocitajMJ(ol.Vydaj, False)
            End If
        End If

        ' When only the gross price was sent and the order names no document type, the whole
        ' document switches to computing VAT from gross.
        If itm.UnitPrice = 0 And itm.UnitPriceVAT <> 0 And c.DocumentType.IsEmpty() Then
            ol.DokladFenrevel.DphVypocet = eDphVypocet.Zhora
        End If

        Dim t2 = itm.Comment
        If Not t2.IsEmpty Then
            t2 = DajKorektnyRetazec(t2)
            ol.Poznamka = Retazce.Text2Rtf(t2)
        End If

        ol.Nezaokruhlovat = False

        ' GenerujSady needs CenyNaKarte on the document, so it is created first when missing.
        If ol.DokladFenrevelShop.CenyNaKarte Is Nothing Then ol.DokladFenrevelShop.CenyNaKarte = New CenyNaKarte(False)
        ol.GenerujSady()

        ' For Quatavia the newest generated packaging line is repriced from its card. For VAT
        ' type D300_PN net equals gross. If packaging generation fails, an error is recorded
        ' but the line still counts as added.
        If dp.Quatavia Then
            If ol.GenerujObaly Then
                ' Takes the generated packaging line with the newest creation time; the price
                ' level d comes from the web shop settings.
                Dim obaly = ol.DokladFenrevel.PolozkyBase.Cast(Of tPol) _
                    .Where(Function(p) p.GenerovanyObal) _
                    .OrderByDescending(Function(p) p.LogDatumVytvorenia) _
                    .FirstOrDefault
                If obaly IsNot Nothing Then
                    Dim d As Integer = dp.WebObchod.KartyExpCena
                    If obaly.DphSadzba.TypDph = eDphTyp.Nulová Then
                        obaly.CenaBezDph = obaly.SkladKarta.DajCenuPredajnu(obj.Datum, d, False)
                        obaly.CenaDph = obaly.CenaBezDph
                    Else
                        obaly.CenaDph = obaly.SkladKarta.DajCenuPredajnu(obj.Datum, d, True)
                    End If
                End If
            Else
                t.Item2.ErrorCode = eErrorCode.Unexpected
                t.Item2.ErrorMessage = $"Error pri generovaní obalu karty {itm.ProductCode} - {ol.TxtChybajuObaly}"
            End If

        End If

        ' Places the remaining quantity on further lines, each taken from a card with positive
        ' stock in a warehouse not yet used up. Example: quantity 10 and first card stock 4 gives
        ' a first line of 4 and Zostatok 6, and that warehouse is excluded. A next card with stock
        ' 8 then gets a new line of 6, Zostatok becomes 0 and the loop ends.
        While Zostatok > 0
            Dim polna = New tPolOPF(uow)
            polna.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow, Sklady, True)
            If polna.SkladKarta Is Nothing Then
                If ol.SkladKarta IsNot Nothing Then
                    ' When no further card has stock, the rest goes onto the first line. Example:
                    ' quantity 10 and first card stock 0 gives a first line of 0; with no other
                    ' stock the line ends up with 10.
                    ol.Vydaj += Zostatok
                End If
                polna = Nothing
                ' Nothing assigned to a Decimal is 0, which also ends the loop.
                Zostatok = Nothing
                Exit While
            End If
            ' Each extra line copies the prices, VAT rate, name, unit and note of the first line;
            ' only its card and its quantity from DajVydaj differ.
            polna.SetDokladFenrevel(obj)
            polna.CenaBezDph = ol.CenaBezDph
            polna.CenaDph = ol.CenaDph
            polna.DphSadzba = ol.DphSadzba
            polna.CmCenaBezDph = ol.CmCenaBezDph
            polna.CmCenaDph = ol.CmCenaDph
            polna.Nazov = ol.Nazov
            polna.MJ = ol.MJ
            polna.Poznamka = ol.Poznamka
            polna = DajVydaj(polna)
            If polna.DokladFenrevelShop.CenyNaKarte Is Nothing Then polna.DokladFenrevelShop.CenyNaKarte = New CenyNaKarte(False)
            polna.GenerujSady()
        End While
        Return True
    End Function

    ''' <summary>
    ''' Takes up to the card's stock for the line and lowers Zostatok by that much. Galnerel
    ''' uses available stock (DisponibilnyStav), others use Stav. When stock exceeds the
    ''' remainder, the line takes the whole remainder and Zostatok becomes zero.
    ''' </summary>
    Private Function DajVydaj(pol As tPolOPF) As tPolOPF
        Dim celkom As Decimal
        If dp.Galnerel Then
            celkom = pol.SkladKarta.DisponibilnyStav
        Else
            celkom = pol.SkladKarta.Stav
        End If

        If celkom > Zostatok Then
            pol.Vydaj_mj = Zostatok
            pol.Vydaj = Zostatok
            Zostatok = Nothing
        Else
            If Sklady Is Nothing OrElse Sklady.Count = 0 Then
                Sklady = New List(Of String)
            End If
            Sklady.Add(pol.SkladKarta.Sklad.Cislo)
            pol.Vydaj_mj = celkom
            pol.Vydaj = celkom
            Zostatok -= celkom
        End If
        Return pol
    End Function

    ''' <summary>
    ''' Walks the public properties by reflection. Non-empty String properties are converted, and
    ''' properties declared As Object are converted recursively; all others are left as they are.
    ''' Because SetValue writes into o, the returned value is the same instance when t is a
    ''' reference type.
    ''' </summary>
    Public Shared Function KonvertujObjektNaKorektneRetazne(Of t)(dp As DatoveProstredie, o As t) As t
        Dim props() = o.GetType.GetProperties
        For Each prop In props
            If prop.PropertyType Is GetType(String) Then
                Dim hodnota = prop.GetValue(o)
                If hodnota IsNot Nothing AndAlso TypeOf (hodnota) Is String AndAlso hodnota.ToString <> String.Empty Then
                    Dim korektny = DajKorektnyRetazec(dp, hodnota.ToString)
                    prop.SetValue(o, korektny)
                End If
            ElseIf prop.PropertyType Is GetType(Object) Then
                Dim hodnota = prop.GetValue(o)
                If hodnota IsNot Nothing AndAlso TypeOf (hodnota) Is Object Then
                    Dim hod = KonvertujObjektNaKorektneRetazne(dp, hodnota)
                    prop.SetValue(o, hod)
                End If
            End If
        Next

        Return o
    End Function

    ''' <summary>
    ''' Null or empty input is returned unchanged, and any text is returned unchanged unless the
    ''' environment is set to UTF_CP1250. In that case the text is round-tripped through code page
    ''' 1250, and characters that code page cannot hold become the encoder's default replacement
    ''' character.
    ''' </summary>
    Public Shared Function DajKorektnyRetazec(dp As DatoveProstredie, retazec As String) As String
        Dim ret = retazec
        If String.IsNullOrEmpty(ret) Then Return ret

        If dp.KonverziaKodovania = eKonverziaKodovania.UTF_CP1250 Then
            Dim enc1 As Encoding = Encoding.UTF8
            Dim enc2 As Encoding = Encoding.GetEncoding(1250)
            Dim enc1Bytes() As Byte = enc1.GetBytes(retazec)
            Dim enc2Bytes() As Byte = Encoding.Convert(enc1, enc2, enc1Bytes)
            ret = enc2.GetString(enc2Bytes)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Shorthand that applies this helper's environment.
    ''' </summary>
    Private Function DajKorektnyRetazec(retazec As String) As String
        Return DajKorektnyRetazec(dp, retazec)
    End Function


    ''' <summary>
    ''' Returns the first matching card. Lookups go by catalogue Oid, then by product code, each
    ''' time trying the item's warehouse, then the import warehouse, then the configured other
    ''' warehouses in list order. Warehouses listed in Sklady are skipped, and the card must have
    ''' positive stock when KladnyStav is set.
    ''' </summary>
    Private Function DajKartuAjPreDalsieSklady(itm As OrderItem, uow As UnitOfWorkEcoSun, Optional Sklady As List(Of String) = Nothing,
                                               Optional KladnyStav As Boolean = False) As tKarta
        Dim ret As tKarta = Nothing
        Dim krit As CriteriaOperator = Nothing
        ' For Belrelin the item's own warehouse code is cleared on the passed item, so the
        ' search starts at the import warehouse.
        If dp.Belrelin Then
            itm.StockCode = ""
        End If
        If KladnyStav Then
            ' Galnerel environments judge stock by DisponibilnyStav, all others by Stav.
            krit = If(dp.Galnerel, CriteriaOperator.Parse("DisponibilnyStav>0"), CriteriaOperator.Parse("Stav>0"))
        End If
        Dim pom As List(Of String) = Nothing
        If dp.WebObchod.ObjImpDalsieSklady.IsNotEmpty Then
            ' The other warehouses come from a semicolon-separated setting, each code trimmed.
            pom = dp.WebObchod.ObjImpDalsieSklady.Split(";").Select(Function(x) Trim(x)).ToList
        End If

        ' A discount item uses the configured non-stock card in the import warehouse unless that
        ' warehouse is excluded. When that card is not found, the product-code lookups below are
        ' still tried.
        If itm.IsDiscount And dp.WebObchod.CisloNeskladKartyPreZlavy.IsNotEmpty Then
            If Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.ObjImpSklad) Then
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", dp.WebObchod.CisloNeskladKartyPreZlavy, dp.WebObchod.ObjImpSklad))
            End If
        Else
            If itm.StockCode.IsNotEmpty AndAlso (Sklady Is Nothing OrElse Not Sklady.Contains(itm.StockCode)) Then
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, itm.StockCode) And krit)
            End If

            If ret Is Nothing AndAlso (Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.ObjImpSklad)) Then
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, dp.WebObchod.ObjImpSklad) And krit)
            End If

            If ret Is Nothing AndAlso pom IsNot Nothing AndAlso pom.Count > 0 Then
                For Each sklad In pom.Where(Function(s) Sklady Is Nothing OrElse Not Sklady.Contains(s))
                    ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, sklad) And krit)
                    If ret IsNot Nothing Then Return ret
                Next
            End If
        End If


        ' The product-code pass repeats the same warehouse order for items whose card was not
        ' found by catalogue Oid.
        If ret Is Nothing And itm.StockCode.IsNotEmpty AndAlso (Sklady Is Nothing OrElse Not Sklady.Contains(itm.StockCode)) Then
            ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, itm.StockCode) And krit)
        End If

        If ret Is Nothing AndAlso (Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.ObjImpSklad)) Then
            ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, dp.WebObchod.ObjImpSklad) And krit)
        End If

        If ret Is Nothing AndAlso pom IsNot Nothing AndAlso pom.Count > 0 Then
            For Each sklad In pom.Where(Function(s) Sklady Is Nothing OrElse Not Sklady.Contains(s))
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, sklad) And krit)
                If ret IsNot Nothing Then Return ret
            Next
        End If

        Return ret
    End Function
    ''' <summary>
    ''' Uses the same lookup order for a single card, but with no excluded warehouses, no stock
    ''' filter and no extra warehouse list.
    ''' </summary>
    Private Function DajKartu(itm As OrderItem, uow As UnitOfWorkEcoSun) As tKarta
        Dim ret As tKarta = Nothing

        If itm.IsDiscount And dp.WebObchod.CisloNeskladKartyPreZlavy.IsNotEmpty Then
            ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", dp.WebObchod.CisloNeskladKartyPreZlavy, dp.WebObchod.ObjImpSklad))
        Else
            If itm.StockCode.IsNotEmpty Then
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, itm.StockCode))
            End If
            If ret Is Nothing Then
                ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, dp.WebObchod.ObjImpSklad))
            End If
        End If

        If ret Is Nothing And itm.StockCode.IsNotEmpty Then
            ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, itm.StockCode))
        End If
        If ret Is Nothing Then
            ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, dp.WebObchod.ObjImpSklad))
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Finds the card whose catalogue number is "." in the import warehouse.
    ''' </summary>
    Private Function DajBodkovu(itm As OrderItem, uow As UnitOfWorkEcoSun) As tKarta
        Dim ret As tKarta = Nothing

        ret = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", ".", dp.WebObchod.ObjImpSklad))

        Return ret
    End Function

    ''' <summary>
    ''' Creates a catalogue record keyed by the item's ProductId when none exists, with the standard
    ''' VAT rate valid now, plus a new stock card in the import warehouse. Nothing is committed
    ''' here; both objects live in the caller's unit of work.
    ''' </summary>
    Private Function PridajKartu(itm As OrderItem, uow As UnitOfWorkEcoSun) As tKarta
        Dim katalog As tKatalog = uow.GetObjectByKey(Of tKatalog)(itm.ProductId)
        If katalog Is Nothing Then
            katalog = New tKatalog(uow)
            katalog.Oid = itm.ProductId

            katalog.Cislo = itm.ProductCode
            katalog.Nazov = itm.ProductName
            katalog.DphSadzba = tDphSadzba.DajPlatnuSadzbu(eDphTyp.Základná, Now, uow)
        End If

        Dim ret = New tKartaSkladova(uow)
        ret.Katalog = katalog
        ret.Sklad = (From s In uow.Query(Of tSklad)() Where s.Cislo = dp.WebObchod.ObjImpSklad Select s).FirstOrDefault

        Return ret
    End Function

    ''' <summary>
    ''' Adds a VAT line that copies the first existing one, with the pre-deduction and report
    ''' amounts zeroed and the totals set to the differences. Example: TotalPrice 100 against Zaklad
    ''' 99.98 gives 0.02; TotalPriceVAT 120 against Celkom 119.97 gives 0.03; Dph becomes 0.01.
    ''' </summary>
    Private Function UrobKorekcnuPolozku(ByVal obj As tDokladODPFV, ByVal c As Order, ByRef t As Tuple(Of OrderWriteResult, ErrorResult)) As Boolean
        Dim uow As UnitOfWorkEcoSun = obj.Uow

        ' With no VAT lines there is nothing to copy, so the order is still treated as written and
        ' only a message is left.
        If obj.DphPolozky.Count = 0 Then
            t.Item2.ErrorCode = eErrorCode.OK
            t.Item2.ErrorMessage = $"Objednávka bola zapísaná, ale generovanie korekčnej položky zlyhalo: Neexistujú položky DPH"
            Return True
        End If

        Dim DphPol As tDphNedanova = CType(obj.DphPolozky(0), tDphNedanova)
        Dim dphKorekcna As tDphBase = New tDphNedanova(uow)
        dphKorekcna.ImportPropertyFrom(DphPol)
        dphKorekcna.ZakladPredOdpoctom = 0
        dphKorekcna.DphPredOdpoctom = 0
        dphKorekcna.CelkomPredOdpoctom = 0
        dphKorekcna.ZakladVykaz = 0
        dphKorekcna.DphVykaz = 0
        dphKorekcna.CelkomVykaz = 0

        If c.TotalPrice = 0 Then
            dphKorekcna.Zaklad = 0
        Else
            dphKorekcna.Zaklad = c.TotalPrice - obj.Zaklad
        End If

        If c.TotalPriceVAT = 0 Then
            dphKorekcna.Celkom = 0
        Else
            dphKorekcna.Celkom = c.TotalPriceVAT - obj.Celkom
        End If
        dphKorekcna.Dph = dphKorekcna.Celkom - dphKorekcna.Zaklad

        dphKorekcna.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia

        obj.dphPolozky.Add(dphKorekcna)

        ' Large differences, above 2 gross or 1 net, only leave a warning; the error code stays OK
        ' and the order is still committed.
        If Math.Abs(dphKorekcna.Celkom) > 2 Or Math.Abs(dphKorekcna.Zaklad) > 1 Then
            t.Item2.ErrorCode = eErrorCode.OK
            t.Item2.ErrorMessage = $"Rozdiel v sume objednávky je väčší ako 1 €"
        End If

        ' Differences are reported only when they are non-zero.
        If dphKorekcna.Zaklad <> 0 Then t.Item1.TotalPriceDifference = dphKorekcna.Zaklad
        If dphKorekcna.Celkom <> 0 Then t.Item1.TotalPriceVatDifference = dphKorekcna.Celkom

        Return True
    End Function

    ''' <summary>
    ''' A customer is required. The customer is created or updated first, the addresses then hang
    ''' off that organisation, and VAT id and premises are copied onto the document.
    ''' </summary>
    Private Function PridajOdberatela(ByVal o As Order, ByVal obj As tDokladODPFV, ByVal t As Tuple(Of OrderWriteResult, ErrorResult)) As Boolean
        Dim c As Customer = o.Customer
        Dim uow As UnitOfWorkEcoSun = obj.Uow
        Dim odberatel As tOrganizacia = Nothing
        Dim prev As tPrevadzka = Nothing
        If c IsNot Nothing Then
            odberatel = CustomerHelper.VytvorAktualizujZakaznika(c, uow, dp, obj, t, Nothing, Nothing, Nothing)
            obj.Organizacia = odberatel
            If odberatel IsNot Nothing Then
                ' Billing defaults to the customer's stored billing address; the delivery address
                ' defaults to the billing address.
                If o.BillingAddress Is Nothing Then
                    obj.FakturacnaAdresa = odberatel.FakturacnaAdresa
                Else
                    obj.FakturacnaAdresa = CustomerHelper.PridajAdresu(uow, odberatel, o.BillingAddress, True, dp)
                End If
                If o.ShippingAddress IsNot Nothing Then
                    obj.AdresaDorucenia = CustomerHelper.PridajAdresu(uow, odberatel, o.ShippingAddress, False, dp)
                Else
                    obj.AdresaDorucenia = obj.fakturacnaAdresa
                End If

                obj.ICDPH = odberatel.ICDPH

                Dim zmenena As tAdresa = Nothing
                ' When the premises helper returns a changed address through zmenena, it replaces
                ' the delivery address.
                prev = CustomerHelper.VytvorAktualizujPrevadzku(o.Consignee, odberatel, dp, zmenena, obj)
                obj.Prevadzka = prev
                If zmenena IsNot Nothing Then obj.AdresaDorucenia = zmenena
            End If

            Return True
        Else
            t.Item2.ErrorCode = eErrorCode.MissingCustomer
            t.Item2.ErrorMessage = "Nie je vyplnený zákazník"
            Return False
        End If
    End Function

    ''' <summary>
    ''' Joins the non-empty parts with a space after each. Example: prefix P, first F, last L and an
    ''' empty suffix give "P F L " with a trailing space.
    ''' </summary>
    Private Function DajNazovzOsoby(ByVal p As Person) As String
        Return (If(p.TitlePrefix.IsEmpty, "", p.TitlePrefix & " ") &
                If(p.FirstName.IsEmpty, "", p.FirstName & " ") &
                If(p.LastName.IsEmpty, "", p.LastName & " ") &
                p.TitleSuffix
                )
    End Function

    ''' <summary>
    ''' Returns the first address with that AddressId found among the customer's premises, or
    ''' Nothing when there is none.
    ''' </summary>
    Private Shared Function DajDorucovaciuAdresu(ByVal oAdr As CustomerAddress,
                                                 ByVal odberatel As tOrganizacia) As tAdresa
        Dim ret As tAdresa = Nothing
        For Each prevadzka As tPrevadzka In odberatel.Prevadzky
            ret = (
                From a As tAdresa In prevadzka.Adresy Where a.Oid = oAdr.AddressId Select a
            ).FirstOrDefault

            If ret IsNot Nothing Then Return ret
        Next

        Return ret
    End Function

End Class
