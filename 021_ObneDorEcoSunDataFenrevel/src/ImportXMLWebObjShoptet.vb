' Loads an order-export XML file into the nested ObjednavkaShoptet object graph, then rewrites
' each order as its own flat XML file. DajObjZoShoptetXML deserializes the file.
' VytvorObjVoFormateObrirexImportDoXML walks ORDERS and builds each output document as a string,
' one tagged line at a time, through PridajVystupRiadok. Along the way, helpers normalize
' decimals, shorten names, map country names to two-letter codes and detect cash on delivery.
' Items typed "shipping" and "billing" are lifted out into their own sections, and the remaining
' items form the item list. The text that comes back is a log of which files were written and
' which failed.
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data.Fenrevel.ImportXMLWebObjShoptet
Imports ObneDor.Fw.Base

Public Module ImportXMLWebObjShoptet

    ''' <summary>
    ''' Pre jeden subor XML vrati objekt ObjednavkaShoptet
    ''' </summary>
    Public Function DajObjZoShoptetXML(ByVal subor As FileInfo) As ObjednavkaShoptet
        ' Stays Nothing unless deserialization completes, so a missing or absent file gives the
        ' caller Nothing rather than an exception.
        Dim vyslednyObjednavkaShoptet As ObjednavkaShoptet = Nothing

        If subor Is Nothing OrElse subor.Exists = False Then
            Return Nothing
        End If

        ' The serializer is built from the attributes on ObjednavkaShoptet, so renaming a field or
        ' attribute there changes which input elements are read. Malformed XML makes Deserialize
        ' throw, and that exception reaches the caller.
        Dim serializerShoptet As New Xml.Serialization.XmlSerializer(GetType(ObjednavkaShoptet))

        ' The file is opened read-only, and the Using block closes the stream even when
        ' Deserialize throws.
        Using fsSubor As New FileStream(subor.FullName, FileMode.Open, FileAccess.Read)

            vyslednyObjednavkaShoptet = CType(serializerShoptet.Deserialize(fsSubor), ObjednavkaShoptet)

        End Using

        Return vyslednyObjednavkaShoptet

    End Function


    ''' <summary>
    ''' Produces one output file per ORDER, named after its CODE, inside priecinok. It returns the
    ''' accumulated status text, which is empty when ORDERS has no elements.
    ''' </summary>
    Public Function VytvorObjVoFormateObrirexImportDoXML(ByVal objShoptet As ObjednavkaShoptet, ByVal priecinok As String, ByVal ADE As AplikaciaDataEcosun) As String

        Dim pOut As String = String.Empty
        Dim exportOutput As String = String.Empty
        Dim nazovOut As String = String.Empty
        ' exportOutput is reset on every pass, so each file holds exactly one order.
        For Each order In objShoptet.ORDERS
            exportOutput = String.Empty
            nazovOut = Path.Combine(priecinok, $"objednavkaShoptetUzFormatovana{order.CODE}.xml")
            ' The prolog declares Windows-1250, and the body is built by plain string
            ' concatenation rather than an XML writer.
            exportOutput += "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "Windows-1250" & Chr(34) & "?>" & vbCrLf
            exportOutput += $"<order>{vbCrLf}"

            PridajVystupRiadok(exportOutput, "order_id", order.ORDER_ID)
            PridajVystupRiadok(exportOutput, "order", order.CODE)
            PridajVystupRiadok(exportOutput, "order_note", order.REMARK)
            ' DATE1 is parsed with CDate under the current culture and reformatted as
            ' day.month.year hours:minutes, for example "dd.MM.yyyy HH:mm" giving two-digit day
            ' and month and 24-hour time.
            PridajVystupRiadok(exportOutput, "created", CDate(order.DATE1).ToString("dd.MM.yyyy HH:mm"))
            PridajVystupRiadok(exportOutput, "currency_code", order.CURRENCY.CODE)

            ' When the order's VAT is zero, total_price and total_price_vat both receive
            ' PRICE_TO_PAY. Otherwise total_price takes WITHOUT_VAT. CDec parses the string with
            ' the current culture.
            If CDec(order.TOTAL_PRICE.VAT) = 0 Then
                PridajVystupRiadok(exportOutput, "total_price", FormatDesatinnehoCisla(order.TOTAL_PRICE.PRICE_TO_PAY))
            Else
                PridajVystupRiadok(exportOutput, "total_price", FormatDesatinnehoCisla(order.TOTAL_PRICE.WITHOUT_VAT))
            End If
            PridajVystupRiadok(exportOutput, "total_price_vat", FormatDesatinnehoCisla(order.TOTAL_PRICE.PRICE_TO_PAY))

            ' The discount tag is always written empty. Item discounts are instead folded into the
            ' unit prices below.
            PridajVystupRiadok(exportOutput, "discount", "")

            exportOutput += $"{vbTab}<customer>{vbCrLf}"

            ' The name tag stays empty, and the whole billing NAME goes into surname. The delivery
            ' address follows the same pattern.
            PridajVystupRiadok(exportOutput, "name", "", 2)
            PridajVystupRiadok(exportOutput, "surname", order.CUSTOMER.BILLING_ADDRESS.NAME, 2)
            PridajVystupRiadok(exportOutput, "email", order.CUSTOMER.EMAIL, 2)
            PridajVystupRiadok(exportOutput, "phone", order.CUSTOMER.PHONE, 2)

            exportOutput += $"{vbTab}{vbTab}<invoice_address>{vbCrLf}"

            ' A non-empty house number is appended after the street with a fixed label, e.g.
            ' STREET "Main" and HOUSENUMBER "5" give "Main, house number: 5".
            If order.CUSTOMER.BILLING_ADDRESS.HOUSENUMBER.IsNotEmpty Then
                PridajVystupRiadok(exportOutput, "street", order.CUSTOMER.BILLING_ADDRESS.STREET & ", house number: " & order.CUSTOMER.BILLING_ADDRESS.HOUSENUMBER, 3)
            Else
                PridajVystupRiadok(exportOutput, "street", order.CUSTOMER.BILLING_ADDRESS.STREET, 3)
            End If

            PridajVystupRiadok(exportOutput, "city", order.CUSTOMER.BILLING_ADDRESS.CITY, 3)
            PridajVystupRiadok(exportOutput, "postcode", order.CUSTOMER.BILLING_ADDRESS.ZIP, 3)
            ' DajIDKrajiny returns an empty string for unrecognized names, which produces an empty
            ' country_id tag.
            PridajVystupRiadok(exportOutput, "country_id", ImportXMLWebObjShoptet.DajIDKrajiny(order.CUSTOMER.BILLING_ADDRESS.COUNTRY), 3)

            exportOutput += $"{vbTab}{vbTab}</invoice_address>{vbCrLf}"

            exportOutput += $"{vbTab}{vbTab}<invoice_company>{vbCrLf}"

            PridajVystupRiadok(exportOutput, "company", order.CUSTOMER.BILLING_ADDRESS.COMPANY, 3)
            PridajVystupRiadok(exportOutput, "ico", order.CUSTOMER.BILLING_ADDRESS.COMPANY_ID, 3)
            PridajVystupRiadok(exportOutput, "dic", order.CUSTOMER.BILLING_ADDRESS.CUSTOMER_IDENTIFICATION_NUMBER, 3)
            PridajVystupRiadok(exportOutput, "ic_dph", order.CUSTOMER.BILLING_ADDRESS.VAT_ID, 3)

            exportOutput += $"{vbTab}{vbTab}</invoice_company>{vbCrLf}"

            exportOutput += $"{vbTab}{vbTab}<delivery_address>{vbCrLf}"

            PridajVystupRiadok(exportOutput, "name", "", 3)
            PridajVystupRiadok(exportOutput, "surname", order.CUSTOMER.SHIPPING_ADDRESS.NAME, 3)

            If order.CUSTOMER.SHIPPING_ADDRESS.HOUSENUMBER.IsNotEmpty Then
                PridajVystupRiadok(exportOutput, "street", order.CUSTOMER.SHIPPING_ADDRESS.STREET & ", house number: " & order.CUSTOMER.SHIPPING_ADDRESS.HOUSENUMBER, 3)
            Else
                PridajVystupRiadok(exportOutput, "street", order.CUSTOMER.SHIPPING_ADDRESS.STREET, 3)
            End If
            PridajVystupRiadok(exportOutput, "city", order.CUSTOMER.SHIPPING_ADDRESS.CITY, 3)
            PridajVystupRiadok(exportOutput, "postcode", order.CUSTOMER.SHIPPING_ADDRESS.ZIP, 3)
            PridajVystupRiadok(exportOutput, "country_id", ImportXMLWebObjShoptet.DajIDKrajiny(order.CUSTOMER.SHIPPING_ADDRESS.COUNTRY), 3)

            exportOutput += $"{vbTab}{vbTab}</delivery_address>{vbCrLf}"

            exportOutput += $"{vbTab}</customer>{vbCrLf}"

            ' Takes the first item whose TYPE is exactly "shipping" (case-sensitive). When there
            ' is none, the shipping element is written with no children.
            Dim zaznamShipping As ObjednavkaShoptet.order1.item1 = (From i In order.ITEMS Where i.TYPE.Equals("shipping")).FirstOrDefault

            exportOutput += $"{vbTab}<shipping>{vbCrLf}"

            If zaznamShipping IsNot Nothing Then
                PridajVystupRiadok(exportOutput, "shipping_id", zaznamShipping.CODE, 2)
                PridajVystupRiadok(exportOutput, "shipping_name", UpravNazov(zaznamShipping.NAME), 2)

                ' A discount that is Nothing, empty or numerically zero counts as no discount. In
                ' that case the unit prices are passed through unchanged, with comma decimals
                ' turned into dots.
                If zaznamShipping.DISCOUNT Is Nothing OrElse zaznamShipping.DISCOUNT.IsEmpty OrElse CDec(zaznamShipping.DISCOUNT) = 0 Then
                    PridajVystupRiadok(exportOutput, "shipping_vat_percentage", zaznamShipping.TOTAL_PRICE.VAT_RATE, 2)
                    PridajVystupRiadok(exportOutput, "shipping_price_base", FormatDesatinnehoCisla(zaznamShipping.UNIT_PRICE.WITHOUT_VAT), 2)
                    PridajVystupRiadok(exportOutput, "shipping_price_vat", FormatDesatinnehoCisla(zaznamShipping.UNIT_PRICE.WITH_VAT), 2)
                Else
                    'Osetrenei prepoctu zlavy
                    Dim jednotkovaCenaBezDPH As Decimal = CDec(zaznamShipping.UNIT_PRICE.WITHOUT_VAT) * ((100 - CDec(zaznamShipping.DISCOUNT)) / 100)
                    ' DISCOUNT is treated as a percentage of the unit price, e.g. WITHOUT_VAT 10,
                    ' WITH_VAT 12,10 and DISCOUNT 20 give 10 × 0.8 = 8 and 12.10 × 0.8 = 9.68.
                    Dim jednotkovaCenaSDPH As Decimal = CDec(zaznamShipping.UNIT_PRICE.WITH_VAT) * ((100 - CDec(zaznamShipping.DISCOUNT)) / 100)
                    PridajVystupRiadok(exportOutput, "shipping_vat_percentage", jednotkovaCenaSDPH - jednotkovaCenaBezDPH, 2)
                    ' A Decimal passed here is converted to a String in the current culture before
                    ' FormatDesatinnehoCisla swaps its comma for a dot.
                    PridajVystupRiadok(exportOutput, "shipping_price_base", FormatDesatinnehoCisla(jednotkovaCenaBezDPH), 2)
                    PridajVystupRiadok(exportOutput, "shipping_price_vat", FormatDesatinnehoCisla(jednotkovaCenaSDPH), 2)
                End If
            End If

            exportOutput += $"{vbTab}</shipping>{vbCrLf}"

            ' Payment data comes from the first item whose TYPE is exactly "billing". Its fields
            ' are read directly in the lines that follow.
            Dim zaznamPayment As ObjednavkaShoptet.order1.item1 = (From i In order.ITEMS Where i.TYPE.Equals("billing")).FirstOrDefault

            exportOutput += $"{vbTab}<payment>{vbCrLf}"

            PridajVystupRiadok(exportOutput, "payment_id", zaznamPayment.CODE, 2)
            PridajVystupRiadok(exportOutput, "payment_name", UpravNazov(zaznamPayment.NAME), 2)

            ' The discount handling is the same as in the shipping section, applied to the payment
            ' item's unit prices.
            If zaznamPayment.DISCOUNT Is Nothing OrElse zaznamPayment.DISCOUNT.IsEmpty OrElse CDec(zaznamPayment.DISCOUNT) = 0 Then
                PridajVystupRiadok(exportOutput, "payment_vat_percentage", zaznamPayment.TOTAL_PRICE.VAT_RATE, 2)
                PridajVystupRiadok(exportOutput, "payment_price_base", FormatDesatinnehoCisla(zaznamPayment.UNIT_PRICE.WITHOUT_VAT), 2)
                PridajVystupRiadok(exportOutput, "payment_price_vat", FormatDesatinnehoCisla(zaznamPayment.UNIT_PRICE.WITH_VAT), 2)
            Else
                'Osetrenei prepoctu zlavy
                Dim jednotkovaCenaBezDPH As Decimal = CDec(zaznamPayment.UNIT_PRICE.WITHOUT_VAT) * ((100 - CDec(zaznamPayment.DISCOUNT)) / 100)
                Dim jednotkovaCenaSDPH As Decimal = CDec(zaznamPayment.UNIT_PRICE.WITH_VAT) * ((100 - CDec(zaznamPayment.DISCOUNT)) / 100)
                PridajVystupRiadok(exportOutput, "payment_vat_percentage", jednotkovaCenaSDPH - jednotkovaCenaBezDPH, 2)
                PridajVystupRiadok(exportOutput, "payment_price_base", FormatDesatinnehoCisla(jednotkovaCenaBezDPH), 2)
                PridajVystupRiadok(exportOutput, "payment_price_vat", FormatDesatinnehoCisla(jednotkovaCenaSDPH), 2)
            End If

            'Stort ak je platba na dobierku
            PridajVystupRiadok(exportOutput, "payment_cash_on_delivery", IIf(JeObjednavkaNaDobierku(zaznamPayment.NAME), 1, 0).ToString, 2)
            exportOutput += $"{vbTab}</payment>{vbCrLf}"

            exportOutput += $"{vbTab}<items>{vbCrLf}"

            ' Every remaining item becomes an item element, in the same order as ORDER_ITEMS in
            ' the input.
            For Each item In order.ITEMS
                'preskoc zaznamy shipping a billing ked obsahuju konstantu shipping a billing
                If item.TYPE.Equals("shipping") OrElse item.TYPE.Equals("billing") Then Continue For

                exportOutput += $"{vbTab}{vbTab}<item>{vbCrLf}"

                PridajVystupRiadok(exportOutput, "product_variant_id", "", 3)
                PridajVystupRiadok(exportOutput, "product_name", UpravNazov(item.NAME), 3)
                PridajVystupRiadok(exportOutput, "product_code", item.CODE, 3)
                PridajVystupRiadok(exportOutput, "product_ean", item.EAN, 3)
                PridajVystupRiadok(exportOutput, "brand_name", item.MANUFACTURER, 3)
                ' AMOUNT is copied as text, with no decimal normalization, unlike the price
                ' fields.
                PridajVystupRiadok(exportOutput, "quantity", item.AMOUNT, 3)

                ' Only the unit prices are written. The discount reduces them by the percentage,
                ' in the same way as for shipping.
                If item.DISCOUNT Is Nothing OrElse item.DISCOUNT.IsEmpty OrElse CDec(item.DISCOUNT) = 0 Then
                    PridajVystupRiadok(exportOutput, "price", FormatDesatinnehoCisla(item.UNIT_PRICE.WITHOUT_VAT), 3)
                    PridajVystupRiadok(exportOutput, "price_vat", FormatDesatinnehoCisla(item.UNIT_PRICE.WITH_VAT), 3)
                Else
                    'Osetrenei prepoctu zlavy
                    Dim jednotkovaCenaBezDPH As Decimal = CDec(item.UNIT_PRICE.WITHOUT_VAT) * ((100 - CDec(item.DISCOUNT)) / 100)
                    Dim jednotkovaCenaSDPH As Decimal = CDec(item.UNIT_PRICE.WITH_VAT) * ((100 - CDec(item.DISCOUNT)) / 100)
                    PridajVystupRiadok(exportOutput, "price", FormatDesatinnehoCisla(jednotkovaCenaBezDPH), 3)
                    PridajVystupRiadok(exportOutput, "price_vat", FormatDesatinnehoCisla(jednotkovaCenaSDPH), 3)
                End If

                exportOutput += $"{vbTab}{vbTab}</item>{vbCrLf}"

            Next

            exportOutput += $"{vbTab}</items>{vbCrLf}"

            exportOutput += $"</order>{vbCrLf}"

            ' StrToFile's Boolean result picks the log message. A failed write does not stop the
            ' loop, so later orders are still exported.
            If Subory.StrToFile(exportOutput, nazovOut, False, "") Then
                pOut &= $"{vbCrLf}Súbor: ""{nazovOut}"" - vytvorený.{vbCrLf}"
            Else
                pOut &= $"{vbCrLf}Súbor: ""{nazovOut}"" - chyba zápisu!{vbCrLf}"
            End If

        Next

        Return pOut

    End Function


    ''' <summary>
    ''' Appends one line to pVystup: kolkokratTab tab characters, then the tag, then CRLF. For
    ''' example, kolkokratTab 3 with tag "city" and value "X" appends three tabs followed by
    ''' &lt;city&gt;X&lt;/city&gt;. The tab count mirrors nesting depth: 1 for order children, 2 for
    ''' customer, shipping and payment children, 3 for address, company and item children.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As String, ByVal pTag As String, ByVal pHodnota As String, Optional ByVal kolkokratTab As Integer = 1)
        For i = 1 To kolkokratTab
            pVystup &= $"{vbTab}"
        Next

        ' The tag name is inserted as given. Only the value passes through EscapeTheAndSymbol.
        pVystup &= $"<{pTag}>{EscapeTheAndSymbol(pHodnota)}</{pTag}>{vbCrLf}"
    End Sub


    ''' <summary>
    ''' A value that contains "&amp;" is returned wrapped whole in a CDATA section, e.g. "A &amp; B"
    ''' becomes &lt;![CDATA[A &amp; B]]&gt;. Any other value is returned unchanged.
    ''' </summary>
    Private Function EscapeTheAndSymbol(text As String) As String
        ' Escapovanie & symbolu
        If text.Contains("&") Then
            Return ("<![CDATA[" & text & "]]>")
        Else
            Return text
        End If
    End Function

    ''' <summary>
    ''' Turns a decimal string into dot-separated form, e.g. "12,50" becomes "12.50". A Nothing or
    ''' empty input yields "0", so missing prices still produce a numeric tag.
    ''' </summary>
    Private Function FormatDesatinnehoCisla(ByVal takmerDecimal As String) As String

        If takmerDecimal Is Nothing OrElse takmerDecimal.IsEmpty Then Return "0"

        Return takmerDecimal.Replace(",", ".")

    End Function


    ''' <summary>
    ''' Names of up to 99 characters come back unchanged. For longer names, TrimEnd strips from the
    ''' end every character that occurs anywhere at index 99 or later. It stops at the first
    ''' character not in that set, so the result can be longer than 99 characters or end before
    ''' index 99.
    ''' </summary>
    Private Function UpravNazov(ByVal nazov As String) As String
        Dim vysledkyNazov As String = nazov

        If nazov.Length > 99 Then
            vysledkyNazov = nazov.TrimEnd(nazov.Substring(99).ToCharArray)
        End If

        Return vysledkyNazov
    End Function

    ''' <summary>
    ''' Zakladna verzia metody, prehlada dvoj pismenne ID krajiny v krajine
    ''' </summary>
    Public Function DajIDKrajiny(ByVal krajina As String) As String
        Dim idKrajiny As String = String.Empty
        Select Case krajina.ToLower
            Case "austria",
                 "österreich"
                idKrajiny = "AT"
            Case "belgium",
                 "belgië",
                 "belgique",
                 "belgien"
                idKrajiny = "BE"
            Case "bulgaria",
                 "българия",
                 "bŭlgariya"
                idKrajiny = "BG"
            Case "croatia",
                 "hrvatska"
                idKrajiny = "HR"
            Case "czech republic",
                 "czechia",
                 "česká republika"
                idKrajiny = "CZ"
            Case "denmark",
                 "danmark"
                idKrajiny = "DK"
            Case "estonia",
                 "eesti"
                idKrajiny = "EE"
            Case "finland",
                 "suomi"
                idKrajiny = "FI"
            Case "france"
                idKrajiny = "FR"
            Case "germany",
                 "deutschland"
                idKrajiny = "DE"
            Case "greece",
                 "ελλάδα",
                 "elláda"
                idKrajiny = "GR"
            Case "hungary",
                 "magyarország"
                idKrajiny = "HU"
            Case "ireland",
                 "éire"
                idKrajiny = "IE"
            Case "italy",
                 "italia"
                idKrajiny = "IT"
            Case "latvia",
                 "latvija"
                idKrajiny = "LV"
            Case "lithuania",
                 "lietuva"
                idKrajiny = "LT"
            Case "luxembourg",
                 "luxemburg",
                 "lëtzebuerg"
                idKrajiny = "LU"
            Case "malta"
                idKrajiny = "MT"
            Case "netherlands",
                 "nederland"
                idKrajiny = "NL"
            Case "poland",
                 "polska"
                idKrajiny = "PL"
            Case "portugal"
                idKrajiny = "PT"
            Case "romania",
                 "românia",
                 "románia"
                idKrajiny = "RO"
            Case "slovakia",
                 "slovensko"
                idKrajiny = "SK"
            Case "slovenia",
                 "slovenija"
                idKrajiny = "SI"
            Case "spain",
                 "españa"
                idKrajiny = "ES"
            ' Both "sweeden" and "sweden" are listed, so either spelling maps to SE.
            Case "sweeden",
                 "sweden",
                 "sverige"
                idKrajiny = "SE"
        End Select

        Return idKrajiny
    End Function

    ''' <summary>
    ''' Zisti podla nazvu metody platby, ci jde o dobierku
    ''' </summary>
    Private Function JeObjednavkaNaDobierku(ByVal metodaPlatby As String) As Boolean
        Select Case metodaPlatby.ToLower
            Case "utánvét",
                 "dobierka",
                 "osobný odber",
                 "dobírka",
                 "cash on delivery"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' The input root element ORDERS contains repeated ORDER elements, which fill the ORDERS array
    ''' directly with no extra wrapper element.
    ''' </summary>
    <XmlRoot("ORDERS")>
    Public Class ObjednavkaShoptet


        <XmlElement("ORDER")>
        Public ORDERS As order1()

        Public Class order1
            ''' <summary>
            ''' String fields start as String.Empty, so an element absent from the input leaves ""
            ''' instead of Nothing. Nested object fields such as CURRENCY, CUSTOMER and TOTAL_PRICE
            ''' have no initializer and stay Nothing when their element is absent.
            ''' </summary>
            Public ORDER_ID As String = String.Empty
            Public CODE As String = String.Empty
            ''' <summary>
            ''' DATE1 is bound to the DATE element, and the stored text is parsed later with CDate.
            ''' </summary>
            <XmlElement("DATE")>
            Public DATE1 As String = String.Empty
            Public STATUS As String = String.Empty
            Public CURRENCY As currency1
            Public CUSTOMER As customer1
            Public REMARK As String = String.Empty
            Public SHOP_REMARK As String = String.Empty

            Public REFERER As String = String.Empty
            Public PACKAGE_NUMBER As String = String.Empty
            Public VARCHAR1 As String = String.Empty
            Public VARCHAR2 As String = String.Empty
            Public VARCHAR3 As String = String.Empty
            Public TEXT1 As String = String.Empty
            Public TEXT2 As String = String.Empty
            Public TEXT3 As String = String.Empty
            Public WEIGHT As String = String.Empty
            Public TOTAL_PRICE As total_price1
            ''' <summary>
            ''' Items are read from the ORDER_ITEMS wrapper, one ITEM child per array entry.
            ''' Shipping and billing lines share this array with products and are told apart only by
            ''' TYPE.
            ''' </summary>
            <XmlArray("ORDER_ITEMS")>
            <XmlArrayItem("ITEM", GetType(item1), IsNullable:=True)>
            Public ITEMS As item1()


            Public Class currency1
                Public CODE As String = String.Empty
                Public EXCHANGE_RATE As String = String.Empty
            End Class

            Public Class customer1
                Public EMAIL As String = String.Empty
                Public PHONE As String = String.Empty
                Public BILLING_ADDRESS As billing_address1
                Public SHIPPING_ADDRESS As shipping_address1
                Public IP_ADDRESS As String

                Public Class billing_address1
                    Public NAME As String = String.Empty
                    Public COMPANY As String = String.Empty
                    Public STREET As String = String.Empty
                    Public HOUSENUMBER As String = String.Empty
                    Public CITY As String = String.Empty
                    Public ZIP As String = String.Empty
                    Public COUNTRY As String = String.Empty

                    Public COMPANY_ID As String = String.Empty
                    Public VAT_ID As String = String.Empty
                    Public CUSTOMER_IDENTIFICATION_NUMBER As String = String.Empty
                End Class
                Public Class shipping_address1
                    Public NAME As String = String.Empty
                    Public COMPANY As String = String.Empty
                    Public STREET As String = String.Empty
                    Public HOUSENUMBER As String = String.Empty
                    Public CITY As String = String.Empty
                    Public ZIP As String = String.Empty
                    Public COUNTRY As String = String.Empty
                End Class
            End Class

            ''' <summary>
            ''' Holds the order totals as raw strings, parsed later only where they are used: VAT
            ''' with CDec, WITHOUT_VAT and PRICE_TO_PAY through FormatDesatinnehoCisla.
            ''' </summary>
            Public Class total_price1
                Public WITH_VAT As String = String.Empty
                Public WITHOUT_VAT As String = String.Empty
                Public VAT As String = String.Empty
                Public ROUNDING As String = String.Empty
                Public PRICE_TO_PAY As String = String.Empty
                Public PAID As String = String.Empty
            End Class


            ''' <summary>
            ''' One ORDER_ITEMS entry. TYPE decides whether it feeds the shipping section, the
            ''' payment section or the item list. DISCOUNT is read as a percentage.
            ''' </summary>
            Public Class item1
                Public TYPE As String = String.Empty
                Public NAME As String = String.Empty
                Public AMOUNT As String = String.Empty
                Public CODE As String = String.Empty
                Public VARIANT_NAME As String = String.Empty
                Public EAN As String = String.Empty
                Public PLU As String = String.Empty
                Public MANUFACTURER As String = String.Empty
                Public SUPPLIER As String = String.Empty
                Public UNIT As String = String.Empty
                Public WEIGHT As String = String.Empty
                Public STATUS As String = String.Empty
                Public DISCOUNT As String = String.Empty
                Public UNIT_PRICE As price1
                Public TOTAL_PRICE As price1
                Public SURCHARGES As String = String.Empty

                ''' <summary>
                ''' Used for both UNIT_PRICE and TOTAL_PRICE of an item. The export reads unit
                ''' prices for amounts and takes VAT_RATE from TOTAL_PRICE.
                ''' </summary>
                Public Class price1
                    Public WITH_VAT As String = String.Empty
                    Public WITHOUT_VAT As String = String.Empty
                    Public VAT As String = String.Empty
                    Public VAT_RATE As String = String.Empty
                End Class

            End Class

        End Class

    End Class


End Module
