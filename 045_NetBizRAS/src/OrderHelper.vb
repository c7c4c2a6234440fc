' Turns incoming web-shop orders into order documents in the accounting data model and reads or
' changes their state. Each public method opens its own unit of work over the application data,
' which is loaded lazily from the data environment named by the id given to the constructor.
' Saving an order runs in a fixed order: string conversion, document header, currency, payment,
' customer and addresses, items, recalculation, then a single commit. Items resolve their stock
' card through a cascade of lookups. Customers and addresses are reused by key where they exist
' and created otherwise.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Reflection
Imports System.Web
Imports System.Web.Http
Imports System.Web.Mvc
Imports ObneDor.EcoSun.Data.Fenrevel

Public Class OrderHelper
    ''' <summary>
    ''' Key passed to ApiHelper.DatoveProstredie. It is fixed for the helper's lifetime, so one
    ''' instance always works against one data environment.
    ''' </summary>
    Private ReadOnly DpId As String
    Public Sub New(ByVal id As String)
        DpId = id
    End Sub

    Private _dp As DatoveProstredie
    ''' <summary>
    ''' Loaded on first access and cached. Every lookup that uses WebObchod settings or string
    ''' conversion goes through this property.
    ''' </summary>
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
            Return _dp
        End Get
    End Property

    Private _aplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun

    ''' <summary>
    ''' Derived from dp on first use and cached. Each unit of work in this class is built on it.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData
            Return _aplikaciaData
        End Get
    End Property


    ''' <summary>
    ''' Only documents flagged as orders (OBJ) are returned. An empty Guid returns all of them,
    ''' while any other value returns at most one, or an empty list if no order has that key.
    ''' </summary>
    Public Function GetOrderState(Oid As Guid) As List(Of OrderState)
        Dim res As List(Of OrderState)

        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            If Oid.IsEmpty Then
                res = (From o In uow.Query(Of ObneDor.EcoSun.Data.tDokladODPFV)() Where o.OBJ Select New OrderState With {.OrderId = o.Oid, .OrderNumber = o.VS_OBJ.ToString, .Status = o.StavOBJ}).ToList
            Else
                res = (From o In uow.Query(Of ObneDor.EcoSun.Data.tDokladODPFV)() Where o.OBJ And o.Oid = Oid Select New OrderState With {.OrderId = o.Oid, .OrderNumber = o.VS_OBJ.ToString, .Status = o.StavOBJ}).ToList
            End If
        End Using
        Return res
    End Function


    ''' <summary>
    ''' A document that already exists under OrderId is left untouched and reported as OrderExists.
    ''' Nothing is written until CommitChanges, so an exception thrown earlier, such as a missing
    ''' Customer in PridajOdberatela, leaves no partial order behind.
    ''' </summary>
    Public Function UlozObjednavku(ByVal c As Order) As Result
        Dim result As New Result
        result.OrderWriteResult = eOrderWriteResult.OK
        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            Dim obj As ObneDor.EcoSun.Data.tDokladODPFV = uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tDokladODPFV)(c.OrderId)
            If obj Is Nothing Then
                ' Runs before any value is copied to the document, so every string property of the
                ' order has already been through DajKorektnyRetazec.
                c = KonvertujObjektNaKorektneRetazne(Of Order)(dp, c)

                obj = New ObneDor.EcoSun.Data.tDokladODPFV(uow)
                obj.Oid = c.OrderId
                obj.VS_OBJ = c.OrderNumber
                ' An unset OrderDate compares equal to Nothing (the default date), so the document
                ' falls back to today.
                If c.OrderDate = Nothing Then
                    obj.Datum = Today
                Else
                    obj.Datum = c.OrderDate
                End If
                ' Looks up the document type by the shop's configured code. If no type matches,
                ' Typ stays Nothing.
                obj.Typ = uow.Query(Of ObneDor.EcoSun.Data.tDokladTyp).Where(Function(t) t.Kod = dp.WebObchod.ObjImpTypDokladu).Select(Function(t) t).FirstOrDefault
                obj.StavOBJ = ObneDor.EcoSun.Data.tDokladOPF.eStavObjednavky.Vytvorena
                obj.OBJ = True
                If c.DeliveryMethod.IsNotEmpty Then
                    obj.Doprava = ObneDor.Fw.Data.DataSpolFun.GetObject(Of ObneDor.EcoSun.Data.tDoprava)("Nazov", c.DeliveryMethod, uow, True)
                End If
                obj.ParcelID = c.ParcelID
                ' When the currency code matches a tMena, the document is switched to foreign
                ' currency and gets the rate for its date. A rate of 0 means none is loaded yet,
                ' so the rate list is reloaded once and the rate is read again. If no currency
                ' matches, the document stays in the domestic currency.
                If c.Currency.IsNotEmpty OrElse (c.Currency IsNot Nothing AndAlso c.Currency <> uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena?.KodMeny) Then
                    obj.Mena = uow.FindObject(Of ObneDor.EcoSun.Data.tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse("KodMeny=?", c.Currency))
                    If obj.Mena IsNot Nothing Then
                        obj.CudziaMena = True
                        obj.ZadavatVCudzejMene = True
                        obj.Kurz = obj.Mena.DajKurzPreDatum(obj.Datum)
                        If obj.Kurz = 0 Then
                            uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok()
                            obj.Kurz = obj.Mena.DajKurzPreDatum(obj.Datum)
                        End If
                    End If
                End If
                Dim PaymentMethod As Integer
                ' The payment form is set only when PaymentMethod parses as an integer. Otherwise
                ' FormaUhrady keeps its default.
                If Integer.TryParse(c.PaymentMethod, PaymentMethod) Then
                    obj.FormaUhrady = PaymentMethod
                End If
                ' For online payment, PF is set and VS takes the order number, so the payment can
                ' be matched by the same symbol.
                If c.PaymentMethod = ePaymentMethod.Online Then
                    obj.PF = True
                    obj.VS = obj.VS_OBJ
                End If
                ' Must follow the currency block, because PridajPolozku reads obj.CudziaMena to
                ' decide which price fields receive the item prices. Prepocet then runs after all
                ' items exist and before the commit.
                PridajOdberatela(c, obj)
                PridajPolozky(c, obj)
                obj.Poznamka = Retazce.Text2Rtf(DajKorektnyRetazec(c.Comment))
                obj.Prepocet()
                uow.CommitChanges()
            Else
                result.OrderWriteResult = eOrderWriteResult.OrderExists
            End If
        End Using
        Return result
    End Function


    ''' <summary>
    ''' Returns False when no document has the given key. AplikacnaLogikaVypnuta is switched on
    ''' before StavOBJ is assigned, so the state change is made with that flag in effect.
    ''' </summary>
    Friend Function ZmenStavObjednavky(oid As Guid, status As OrderStatus) As Boolean
        Dim res As Boolean = True
        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            Dim obj As ObneDor.EcoSun.Data.tDokladODPFV = uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tDokladODPFV)(oid)
            If obj Is Nothing Then
                res = False
            Else
                obj.AplikacnaLogikaVypnuta = True
                obj.StavOBJ = status
                uow.CommitChanges()
            End If
        End Using
        Return res
    End Function

    Private Sub PridajPolozky(ByVal c As Order, obj As ObneDor.EcoSun.Data.tDokladODPFV)
        For Each itm In c.Items
            PridajPolozku(itm, obj)
        Next
    End Sub

    ''' <summary>
    ''' Creates one line on the order and resolves its stock card step by step. Each step runs only
    ''' while no card has been found. Discount lines use the configured non-stock card number. Other
    ''' lines try the product id with the item's warehouse, then with the shop's import warehouse.
    ''' After that come the product code with the item's warehouse and with the import warehouse,
    ''' then code or id among catalogs published to this shop, then code or id anywhere. The last
    ''' resort is the "." card in the import warehouse.
    ''' </summary>
    Private Sub PridajPolozku(ByVal itm As OrderItem, ByVal obj As ObneDor.EcoSun.Data.tDokladODPFV)
        Dim Uow = obj.Uow()
        Dim pol As New ObneDor.EcoSun.Data.tPolOPF(Uow)
        pol.DokladOPF = obj

        If itm.IsDiscount And dp.WebObchod.CisloNeskladKartyPreZlavy.IsNotEmpty Then
            pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", dp.WebObchod.CisloNeskladKartyPreZlavy, dp.WebObchod.ObjImpSklad))
        Else
            If itm.StockCode.IsNotEmpty Then
                pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, itm.StockCode))
            End If
            If pol.SkladKarta Is Nothing Then
                'nemam definovany sklad
                pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, dp.WebObchod.ObjImpSklad))
            End If
        End If
        'ak nemam definovany sklad, alebo nemam skauty tak hladam podla neho
        itm.ProductCode = DajKorektnyRetazec(itm.ProductCode)
        If pol.SkladKarta Is Nothing And itm.StockCode.IsNotEmpty Then pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, itm.StockCode))
        If pol.SkladKarta Is Nothing Then pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, dp.WebObchod.ObjImpSklad))
        ' WebObchody is matched with LIKE against the shop's Oid text. A catalog therefore
        ' qualifies when that Guid string appears anywhere in the field.
        If pol.SkladKarta Is Nothing Then pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("(Katalog.Cislo = ? or Katalog.Oid = ?) and Katalog.WebObchod=? and Katalog.WebObchody like ? ", itm.ProductCode, itm.ProductId, True, "%" & dp.WebObchod.Oid.ToString & "%"))
        If pol.SkladKarta Is Nothing Then pol.SkladKarta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("(Katalog.Cislo = ? or Katalog.Oid = ?) ", itm.ProductCode, itm.ProductId))
        If pol.SkladKarta Is Nothing Then
            pol.SkladKarta = DajBodkovu(itm, Uow)
        End If

        pol.Cislo = itm.ProductCode
        pol.Nazov = DajKorektnyRetazec(itm.ProductName)
        pol.Nezaokruhlovat = True
        ' Both the quantity in the issue unit and the base quantity are set to UnitCount. The unit
        ' itself is taken from the catalog only when the resolved card has one.
        pol.Vydaj_mj = itm.UnitCount
        If pol?.SkladKarta?.Katalog?.MJ IsNot Nothing Then pol.MJ = pol.SkladKarta.Katalog.MJ
        pol.Vydaj = itm.UnitCount

        ' Deposit handling applies only when the item names a deposit and the line has a catalog.
        ' If the chosen packaging unit has a non-zero Typ, Balenie is set to the quantity. When a
        ' deposit price is given, it goes onto the generated packaging line.
        If itm.DepositName.IsNotEmpty AndAlso pol.Katalog IsNot Nothing Then
            NastavMJ(pol)
            If pol.MJPV IsNot Nothing AndAlso pol.MJPV.Typ <> 0 Then
                pol.SetMemberValue("Balenie", pol.Vydaj)
                If itm.DepositPrice <> 0 Then
                    'Nastavím aj cenu
                    If pol.GenerujObaly() Then
                        'ak je definovaný obal, nastavím cenu na obale
                        If pol.ObalPolozka IsNot Nothing Then
                            pol.ObalPolozka.CenaBezDph = itm.DepositPrice
                        End If
                    End If
                End If
            End If
        End If
        ' CudziaMena was set in UlozObjednavku only when the currency was found. Foreign-currency
        ' orders therefore store the shop prices in the Cm price fields, and domestic orders store
        ' them in the base price fields.
        If obj.CudziaMena Then
            pol.CmCenaBezDph = itm.UnitPrice
            pol.CmCenaDph = itm.UnitPriceVAT
        Else
            pol.CenaBezDph = itm.UnitPrice
            pol.CenaDph = itm.UnitPriceVAT
        End If
        pol.Poznamka = Retazce.Text2Rtf(DajKorektnyRetazec(itm.Comment))
        ' With MSTech on, the line gets the first movement classification whose DruhPohybu is
        ' "P14". If none exists, PohybClenenie is left as it was.
        If dp.MSTech Then
            Dim pohyb As ObneDor.EcoSun.Data.tPohybCleneniePenaznyDennik = New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPohybCleneniePenaznyDennik)(Uow).Where(Function(x) x.DruhPohybu = "P14").FirstOrDefault
            If pohyb IsNot Nothing Then pol.PohybClenenie = pohyb
        End If
    End Sub

    ''' <summary>
    ''' Picks the packaging or issue unit for a line from its catalog. The catalog's preferred issue
    ''' unit wins. For reclamation documents that preference is dropped, and the first listed unit
    ''' whose MJpv Typ is 3 is taken instead. Catalogs with Charakter 30 use the list meant for
    ''' non-stock items. An empty list leaves MJPV unchanged.
    ''' </summary>
    Private Sub NastavMJ(pol As ObneDor.EcoSun.Data.tPolOPF)
        Dim mjp As ObneDor.EcoSun.Data.tMjPV = Nothing
        Dim lsMJPTMP As List(Of ObneDor.EcoSun.Data.MJPVforList)
        With pol.Katalog
            lsMJPTMP = .VydajoveMJAll
            mjp = .VydajovaMJ
            If pol.DokladFenrevel.Tpoh = ObneDor.EcoSun.Data.eTpoh.Reklamacia Then mjp = Nothing 'pri reklamácii sa výdajová MJ nenastavuje
            If .Charakter = 30 Then lsMJPTMP = .VsetkyMJPreNeskladove
        End With
        Dim lsMJP As List(Of ObneDor.EcoSun.Data.MJPVforList) = lsMJPTMP
        If lsMJPTMP.Count > 0 Then
            If mjp Is Nothing Then
                Dim rr = lsMJPTMP.Where(Function(x) x.MJpv IsNot Nothing AndAlso x.MJpv.Typ = 3).FirstOrDefault
                If rr.MJ IsNot Nothing Then pol.MJPV = rr.MJpv
            Else
                pol.MJPV = mjp
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reuses the line's existing packaging line when it already points at the given card.
    ''' Otherwise it creates a line of the same runtime class in the same unit of work, links it as
    ''' the packaging line, and appends it to the document's items.
    ''' </summary>
    Protected Function DajObalPolozku(ByVal lPolozka As ObneDor.EcoSun.Data.tPol, ByVal lObal As ObneDor.EcoSun.Data.tKarta) As ObneDor.EcoSun.Data.tPol

        If lPolozka.ObalPolozkaBase IsNot Nothing AndAlso lPolozka.ObalPolozkaBase.SkladKarta Is lObal Then
            DajObalPolozku = lPolozka.ObalPolozkaBase
        Else
            DajObalPolozku = CType(Activator.CreateInstance(lPolozka.ClassInfo.ClassType, lPolozka.Uow), ObneDor.EcoSun.Data.tPol)
            lPolozka.SetObalPolozkaBase(DajObalPolozku)
            lPolozka.DokladFenrevel.PolozkyBase.Add(lPolozka.ObalPolozkaBase)
        End If

    End Function
    ''' <summary>
    ''' Finds the fallback card whose catalog number is "." in the shop's import warehouse. It
    ''' returns Nothing if no such card exists.
    ''' </summary>
    Private Function DajBodkovu(itm As OrderItem, uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tKarta
        Return uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", ".", dp.WebObchod.ObjImpSklad))
    End Function

    ''' <summary>
    ''' Gets or creates the catalog keyed by ProductId. A new catalog gets normalized code and name
    ''' and the basic VAT rate valid now. Each call returns a new stock card in the import
    ''' warehouse, whose Sklad is Nothing when no warehouse has that number.
    ''' </summary>
    Private Function PridajKartu(itm As OrderItem, uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tKarta
        Dim kat As ObneDor.EcoSun.Data.tKatalog = uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tKatalog)(itm.ProductId)
        If kat Is Nothing Then
            kat = New ObneDor.EcoSun.Data.tKatalog(uow)
            kat.Oid = itm.ProductId
            kat.Cislo = DajKorektnyRetazec(itm.ProductCode)
            kat.Nazov = DajKorektnyRetazec(itm.ProductName)
            kat.DphSadzba = ObneDor.EcoSun.Data.tDphSadzba.DajPlatnuSadzbu(ObneDor.EcoSun.Data.eDphTyp.Základná, Now, uow)
        End If
        Return New ObneDor.EcoSun.Data.tKartaSkladova(uow) With {.Katalog = kat, .Sklad = uow.Query(Of ObneDor.EcoSun.Data.tSklad).Where(Function(s) s.Cislo = dp.WebObchod.ObjImpSklad).Select(Function(s) s).FirstOrDefault}
    End Function


    ''' <summary>
    ''' Company and Citizen customers both resolve through DajOrganizaciu. Any other type leaves the
    ''' document without an organization and skips the addresses. Prevadzka stays Nothing here, so
    ''' addresses created below are attached to the organization.
    ''' </summary>
    Private Sub PridajOdberatela(ByVal o As Order, ByVal obj As ObneDor.EcoSun.Data.tDokladODPFV)
        Dim p As OrderCustomer = o.Customer
        If p Is Nothing Then Throw New HttpRequestValidationException("Chybný, alebo neexistujúci objekt Customer")
        Dim Uow = obj.Uow()
        Dim Odberatel As ObneDor.EcoSun.Data.tOrganizacia = Nothing
        Dim Prevadzka As ObneDor.EcoSun.Data.tPrevadzka = Nothing

        Select Case p.CustomerType
            Case CustomerType.Company
                Odberatel = DajOrganizaciu(p.CustomerId, p, Uow)
            Case CustomerType.Citizen
                Odberatel = DajOrganizaciu(p.CustomerId, p, Uow)
        End Select
        obj.Organizacia = Odberatel
        obj.Prevadzka = Prevadzka

        If Odberatel IsNot Nothing Then
            obj.ICDPH = Odberatel.ICDPH
            obj.FakturacnaAdresa = DajAdresu(o.BillingAddress, Odberatel, Prevadzka, False)
            obj.AdresaDorucenia = DajAdresu(o.ShippingAddress, Odberatel, Prevadzka, True)
        End If
    End Sub

    ''' <summary>
    ''' Finds the organization's branch whose key equals CustomerId, or creates one. IdPrevadzky is
    ''' cut to the first 20 characters of BranchName, while Nazov keeps the full name.
    ''' </summary>
    Private Function DajPrevadzku(ByVal p As OrderCustomer, ByVal uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, organizacia As ObneDor.EcoSun.Data.tOrganizacia) As ObneDor.EcoSun.Data.tPrevadzka
        DajPrevadzku = organizacia.Prevadzky.Cast(Of ObneDor.EcoSun.Data.tPrevadzka).Where(Function(x) x.Oid = p.CustomerId).FirstOrDefault
        If DajPrevadzku Is Nothing Then
            DajPrevadzku = New ObneDor.EcoSun.Data.tPrevadzka(uow)
            DajPrevadzku.Oid = p.CustomerId
            DajPrevadzku.Organizacia = organizacia
            DajPrevadzku.IdPrevadzky = Left(p.BranchName, 20)
            DajPrevadzku.Nazov = p.BranchName
        End If

    End Function


    ''' <summary>
    ''' Keyed by c.CustomerId. For citizens the name is rebuilt from the person fields on every
    ''' order. For companies the name and the tax, VAT and registration numbers are filled only
    ''' where the stored value is empty, so existing data is never overwritten.
    ''' </summary>
    Private Function DajOrganizaciu(ByVal Oid As System.Guid, c As OrderCustomer, uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As ObneDor.EcoSun.Data.tOrganizacia
        Dim org As ObneDor.EcoSun.Data.tOrganizacia = uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacia)(c.CustomerId)
        If org Is Nothing Then
            org = New ObneDor.EcoSun.Data.tOrganizacia(uow)
            org.Oid = c.CustomerId
        End If
        If c.CustomerType = CustomerType.Citizen Then
            org.Nazov = DajNazovzOsoby(c)
        Else
            If c.CustomerName.IsNotEmpty AndAlso org.Nazov.IsEmpty Then org.Nazov = c.CustomerName
        End If
        If c.TaxIdentificationNumber.IsNotEmpty AndAlso org.DIC.IsEmpty Then org.DIC = c.TaxIdentificationNumber
        If c.VATIdentificationNumber.IsNotEmpty AndAlso org.ICDPH.IsEmpty Then org.ICDPH = c.VATIdentificationNumber
        If c.RegistrationNumber.IsNotEmpty AndAlso org.ICO.IsEmpty Then org.ICO = c.RegistrationNumber
        Return org
    End Function

    ''' <summary>
    ''' Joins the non-empty parts, each followed by a space, and then appends TitleSuffix as is. For
    ''' example, prefix "A", first name "B", last name "C" and no suffix give "A B C " with a
    ''' trailing space.
    ''' </summary>
    Private Function DajNazovzOsoby(p As OrderCustomer) As String
        DajNazovzOsoby = If(p.TitlePrefix.IsEmpty, "", p.TitlePrefix & " ") &
            If(p.FirstName.IsEmpty, "", p.FirstName & " ") &
            If(p.LastName.IsEmpty, "", p.LastName & " ") & p.TitleSuffix
    End Function

    ''' <summary>
    ''' Billing (dorucovacia False) first tries AddressId among the organization's addresses, then
    ''' reuses the organization's billing address. Shipping tries AddressId among the organization's
    ''' addresses, then among its branches' addresses. If none is found, a new address is created
    ''' with the given id or a fresh Guid. In every case the street, town, postcode and country are
    ''' then overwritten from the order.
    ''' </summary>
    Private Function DajAdresu(ByVal oAdr As CustomerAddress, ByVal Organizacia As ObneDor.EcoSun.Data.tOrganizacia, ByVal Prevadzka As ObneDor.EcoSun.Data.tPrevadzka,
                               ByVal dorucovacia As Boolean) As ObneDor.EcoSun.Data.tAdresa
        Dim adr As ObneDor.EcoSun.Data.tAdresa = Nothing

        If oAdr Is Nothing Then
            ' With no address in the order, the organization's postal or billing address is
            ' returned as is, without any fields copied.
            Return If(dorucovacia, Organizacia.PostovaAdresa, Organizacia.FakturacnaAdresa)
        End If
        If oAdr.AddressId.IsNotEmpty Then
            adr = (From a In Organizacia.Adresy.Cast(Of ObneDor.EcoSun.Data.tAdresa)() Where a.Oid = oAdr.AddressId Select a).FirstOrDefault
        End If
        If adr Is Nothing Then adr = If(dorucovacia, Nothing, Organizacia.FakturacnaAdresa)
        If adr Is Nothing Then
            If dorucovacia Then adr = DajDorucovaciuAdresu(oAdr, Organizacia)
            If adr Is Nothing Then
                adr = New ObneDor.EcoSun.Data.tAdresa(CType(Organizacia, ObneDor.EcoSun.Data.XpoEcoSun).Uow)
                If oAdr.AddressId.IsNotEmpty Then
                    adr.Oid = oAdr.AddressId
                Else
                    adr.Oid = System.Guid.NewGuid()
                End If
                If Prevadzka Is Nothing Then
                    adr.Organizacia = Organizacia
                Else
                    adr.Prevadzka = Prevadzka
                End If
            End If
        End If
        adr.Ulica = oAdr.Street
        adr.Mesto = oAdr.Town
        adr.PSC = oAdr.Postcode
        ' The country is matched on its two-letter code. An unknown code sets Stat to Nothing.
        adr.Stat = CType(Organizacia, ObneDor.EcoSun.Data.XpoEcoSun).Uow.Query(Of ObneDor.EcoSun.Data.tStat).Where(Function(s) s.Skratka2 = oAdr.CountryCode).Select(Function(s) s).FirstOrDefault
        Return adr
    End Function
    ''' <summary>
    ''' Scans the branches in collection order and returns the first address whose key equals
    ''' AddressId, or Nothing if none matches.
    ''' </summary>
    Private Shared Function DajDorucovaciuAdresu(ByVal oAdr As CustomerAddress, ByVal odberatel As ObneDor.EcoSun.Data.tOrganizacia) As ObneDor.EcoSun.Data.tAdresa
        Dim adr As ObneDor.EcoSun.Data.tAdresa = Nothing
        For Each prevadzka As ObneDor.EcoSun.Data.tPrevadzka In odberatel.Prevadzky
            adr = prevadzka.Adresy.Cast(Of ObneDor.EcoSun.Data.tAdresa).Where(Function(a) a.Oid = oAdr.AddressId).Select(Function(a) a).FirstOrDefault
            If adr IsNot Nothing Then Return adr
        Next
        Return adr
    End Function
    ''' <summary>
    ''' Konvertuje vsechny textove retezce v objektu na korektni retezce, podle nastaveni
    ''' Lze pouzit i hromadne na ruzne datove objekty
    ''' </summary>
    ''' <typeparam name="t">Datovy typ</typeparam>
    ''' <param name="dp">dp pro prechod mezi datovymi prostredimi</param>
    ''' <param name="o">objekt k zpracovani</param>
    ''' <returns>objekt zpracovany</returns>
    ''' <remarks>objekt je vraceny res == o, ale objekt je plne funkcni bez ulozeni</remarks>
    Public Shared Function KonvertujObjektNaKorektneRetazne(Of t)(ByVal dp As DatoveProstredie, ByVal o As t) As t
        ' Only properties declared as String or Object are touched. Object-typed values are
        ' converted recursively with the same rules, and every other property type, such as lists
        ' or typed child objects, is skipped.
        Dim p As PropertyInfo() = o.GetType.GetProperties
        For Each pi As PropertyInfo In p
            If pi.PropertyType Is GetType(String) Then
                Dim v = pi.GetValue(o)
                If v IsNot Nothing AndAlso TypeOf v Is String AndAlso v.ToString <> String.Empty Then
                    Dim v2 = DajKorektnyRetazec(dp, v.ToString)
                    pi.SetValue(o, v2)
                End If
            ElseIf pi.PropertyType Is GetType(Object) Then
                Dim v = pi.GetValue(o)
                If v IsNot Nothing AndAlso TypeOf v Is Object Then
                    Dim v2 = KonvertujObjektNaKorektneRetazne(Of Object)(dp, v)
                    pi.SetValue(o, v2)
                End If
            End If
        Next
        Return o
    End Function

    ''' <summary>
    ''' Converts only when the environment asks for UTF-8 to code page 1250. The text is encoded to
    ''' UTF-8, converted to 1250 bytes and decoded again, so characters that 1250 cannot hold are
    ''' replaced by that encoding's fallback. Null and empty strings are returned unchanged.
    ''' </summary>
    Public Shared Function DajKorektnyRetazec(ByVal dp As DatoveProstredie, ByVal retazec As String) As String
        Dim vys As String = retazec
        If String.IsNullOrEmpty(vys) Then Return vys
        If dp.KonverziaKodovania = eKonverziaKodovania.UTF_CP1250 Then
            Dim coUTF8 As System.Text.Encoding = System.Text.Encoding.UTF8
            Dim cp1250 As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)
            Dim buffer() As Byte = coUTF8.GetBytes(retazec)
            Dim zRetazca() As Byte = System.Text.Encoding.Convert(coUTF8, cp1250, buffer)
            vys = cp1250.GetString(zRetazca)
        End If
        Return vys
    End Function
    ''' <summary>
    ''' Instance shortcut that applies the helper's own data environment.
    ''' </summary>
    Private Function DajKorektnyRetazec(ByVal retazec As String) As String
        Return DajKorektnyRetazec(dp, retazec)
    End Function

End Class
