' Looks up customers (organizations) and group discount records through XPO and maps them into
' customer, discount and price objects. Each Get function opens its own unit of work, queries by
' one identifier and passes each match to a Daj helper. The helpers share NaplnZlavy for the base
' discount fields; the prices variant also adds items from currently valid price lists. Mapping
' reads related collections, so it runs inside the Using block before the unit of work is
' disposed.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class CustomerHelper

    ''' <summary>
    ''' Returns Nothing for an empty ICO but an empty list when nothing matches. Several
    ''' organizations may share an ICO, and each is mapped in turn; Nothing results from
    ''' DajZakaznika are skipped.
    ''' </summary>
    Public Function GetCustomersByIco(Ico As String) As List(Of Customer)
        Dim _data As New List(Of Customer)

        Using uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

            ' The check comes after the unit of work is created; returning from inside Using still
            ' disposes it.
            If Ico.IsEmpty Then
                Return Nothing
            End If

            Dim xpqOrganizacia = uow.Query(Of tOrganizacia)()

            Dim organizaciaAll = (From o In xpqOrganizacia
                                  Where o.ICO = Ico
                                  Select o).ToList()

            For Each organizacia In organizaciaAll
                Dim customer = DajZakaznika(organizacia, uow)
                If customer IsNot Nothing Then _data.Add(customer)
            Next organizacia
        End Using

        Return _data
    End Function

    ''' <summary>
    ''' Filtering on Oid normally matches a single organization, so the list usually has zero or one
    ''' entries. An empty Guid gives Nothing, not an empty list.
    ''' </summary>
    Friend Function GetCustomerDiscounts(customerId As Guid) As List(Of CustomerDiscounts)
        Dim _data As New List(Of CustomerDiscounts)

        Using uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

            If customerId.IsEmpty Then
                Return Nothing
            End If

            Dim xpqOrganizacia = uow.Query(Of tOrganizacia)()

            Dim organizaciaAll = (From o In xpqOrganizacia
                                  Where o.Oid = customerId
                                  Select o).ToList()

            For Each organizacia In organizaciaAll
                Dim customerDiscounts = DajZlavyZakaznika(organizacia, uow)
                If customerDiscounts IsNot Nothing Then _data.Add(customerDiscounts)
            Next organizacia
        End Using

        Return _data
    End Function

    ''' <summary>
    ''' Only records whose customer type is a customer group and whose Skupina matches are taken.
    ''' Skupina is tested for Nothing before its Oid is read.
    ''' </summary>
    Friend Function GetCustomerGroupDiscounts(groupId As Guid) As List(Of ProductGroupDiscount)
        Dim _data As New List(Of ProductGroupDiscount)

        Using uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

            If groupId.IsEmpty Then
                Return Nothing
            End If

            Dim xpqZlavaSkupiny = uow.Query(Of tTovarOdberatelZlava)()

            Dim zlavaSkupinyAll = (From o In xpqZlavaSkupiny
                                   Where (o.TypOdberatela = eTypOdberatela.SkupinaOdberatelov AndAlso
                                          o.Skupina IsNot Nothing AndAlso
                                          o.Skupina.Oid = groupId)
                                   Select o).ToList()

            For Each zlavaSkupiny In zlavaSkupinyAll
                Dim groupDiscount = DajZlavyZakaznikaSkupiny(zlavaSkupiny, uow)
                If groupDiscount IsNot Nothing Then _data.Add(groupDiscount)
            Next zlavaSkupiny
        End Using

        Return _data
    End Function

    ''' <summary>
    ''' Same lookup as GetCustomerDiscounts, but each entry also carries the prices from the
    ''' customer's price lists.
    ''' </summary>
    Friend Function GetCustomerDiscountsAndPrices(customerId As Guid) As List(Of CustomerDiscountsAndPrices)
        Dim _data As New List(Of CustomerDiscountsAndPrices)

        Using uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

            If customerId.IsEmpty Then
                Return Nothing
            End If

            Dim xpqOrganizacia = uow.Query(Of tOrganizacia)()

            Dim organizaciaAll = (From o In xpqOrganizacia
                                  Where o.Oid = customerId
                                  Select o).ToList()

            For Each organizacia In organizaciaAll
                Dim customerDiscountsAndPrices = DajZlavyACenyZakaznika(organizacia, uow)
                If customerDiscountsAndPrices IsNot Nothing Then _data.Add(customerDiscountsAndPrices)
            Next organizacia
        End Using

        Return _data
    End Function

    Private Function DajZlavyZakaznika(organizacia As tOrganizacia, uow As UnitOfWorkEcoSun) As CustomerDiscounts
        Dim _customerDiscounts As New CustomerDiscounts
        NaplnZlavy(_customerDiscounts, organizacia)

        Return _customerDiscounts
    End Function

    Private Function DajZlavyZakaznikaSkupiny(zlavaSkupiny As tTovarOdberatelZlava, uow As UnitOfWorkEcoSun) As ProductGroupDiscount
        Dim _productGroupDiscount As New ProductGroupDiscount
        NaplnZlavySkupiny(_productGroupDiscount, zlavaSkupiny)

        Return _productGroupDiscount
    End Function

    Private Function DajZlavyACenyZakaznika(organizacia As tOrganizacia, uow As UnitOfWorkEcoSun) As CustomerDiscountsAndPrices
        Dim _customerDiscounts As New CustomerDiscountsAndPrices
        NaplnZlavy(_customerDiscounts, organizacia)


        ' Price lists linked to this organization with Typ 0 qualify if Platnost is 2, or if
        ' Platnost is 3 and today falls within DatumOd..DatumDo. Only the date parts are compared
        ' and both ends count, so a list valid on days 1 to 10 still applies on day 10.
        Dim cenniky = (From o In uow.Query(Of tCennikOrganizacia)()
                       Where (o.Organizacia Is organizacia) _
                             And
                             (o.Cennik.Typ = 0) _
                             And
                             (
                             (o.Cennik.Platnost = 2) _
                             Or
                             ((o.Cennik.Platnost = 3) And
                             (o.Cennik.DatumOd.Date <= Today) And
                             (o.Cennik.DatumDo.Date >= Today))
                             )
                       Select o.Cennik).ToList()

        For Each cennik In cenniky
            ' CustomerPrices stays Nothing when no price list qualifies. Otherwise it is created
            ' once, on the first price list.
            If _customerDiscounts.CustomerPrices Is Nothing Then _customerDiscounts.CustomerPrices = New List(Of CustomerProductPrice)
            ' Items from every qualifying price list are appended, so one product can appear more
            ' than once with different price types.
            For Each pol As tCennikPolozka In cennik.CennikPolozky
                Dim _customerProductPrice As New CustomerProductPrice()
                _customerProductPrice.ProductId = pol.Katalog.Oid
                ' A DruhCeny value outside these four cases leaves PriceType at its default.
                Select Case cennik.DruhCeny
                    Case eDruhCeny.Bezna
                        _customerProductPrice.PriceType = ProductPriceType.Standard
                    Case eDruhCeny.Zlava
                        _customerProductPrice.PriceType = ProductPriceType.Discount
                    Case eDruhCeny.Vypredaj
                        _customerProductPrice.PriceType = ProductPriceType.Sale
                    Case eDruhCeny.Novinka
                        _customerProductPrice.PriceType = ProductPriceType.Introduction
                End Select
                _customerProductPrice.Price = pol.CenaBezDph
                _customerProductPrice.PriceVAT = pol.CenaDph

                _customerDiscounts.CustomerPrices.Add(_customerProductPrice)
            Next pol
        Next cennik

        Return _customerDiscounts
    End Function

    ''' <summary>
    ''' Fills the fields shared by both discount results. A CustomerDiscountsAndPrices is also
    ''' filled here, which is why the parameter is typed as the base CustomerDiscounts.
    ''' </summary>
    Private Sub NaplnZlavy(zz As CustomerDiscounts, organizacia As tOrganizacia)

        zz.CustomerId = organizacia.Oid
        zz.PercentualDiscount = organizacia.OdberatelskaZlava

        ' With the Miverio flag and the global setting both on, the larger of the customer and
        ' turnover discounts wins. For example, 5 and 8 gives 8; when they are equal the turnover
        ' value is used, which is the same number.
        If dp.Miverio Then
            If organizacia.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitZOdberAObratZlavyVyssiu Then
                zz.PercentualDiscount = If(organizacia.OdberatelskaZlava > organizacia.AktualnaObratovaZlava, organizacia.OdberatelskaZlava, organizacia.AktualnaObratovaZlava)
            End If
        End If

        zz.Turnover = organizacia.AktualnyObratPreZlavu
        zz.TurnoverDiscount = organizacia.AktualnaObratovaZlava
        zz.PriceLevel = organizacia.AkaCena
        ' The list is always created, so customers without group discounts get an empty list, not
        ' Nothing.
        zz.ProductGroupDiscounts = New List(Of ProductGroupDiscount)

        Dim tsz As ProductGroupDiscount

        For Each gd In organizacia.ZlavyNaTovaroveSkupiny
            tsz = New ProductGroupDiscount()
            ' An entry can name a product group, a product, or both; an identifier whose source is
            ' Nothing keeps its default value.
            If gd.KartaSkupina IsNot Nothing Then tsz.ProductGroupId = gd.KartaSkupina.Oid
            If gd.Katalog IsNot Nothing Then tsz.ProductId = gd.Katalog.Oid
            tsz.PercentualDiscount = gd.Zlava

            zz.ProductGroupDiscounts.Add(tsz)
        Next gd

    End Sub

    ''' <summary>
    ''' Applies the same per-entry mapping that NaplnZlavy uses, here to one group-level discount
    ''' record.
    ''' </summary>
    Private Sub NaplnZlavySkupiny(ByRef tsz As ProductGroupDiscount, zlavaSkupiny As tTovarOdberatelZlava)
        If zlavaSkupiny.KartaSkupina IsNot Nothing Then tsz.ProductGroupId = zlavaSkupiny.KartaSkupina.Oid
        If zlavaSkupiny.Katalog IsNot Nothing Then tsz.ProductId = zlavaSkupiny.Katalog.Oid
        tsz.PercentualDiscount = zlavaSkupiny.Zlava
    End Sub

End Class
