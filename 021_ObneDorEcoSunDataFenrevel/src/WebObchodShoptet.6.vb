' Describes one web shop order as a tree of nested classes whose members mirror the elements of an
' order XML document, so the order can be mapped to objects with System.Xml.Serialization. ORDER
' holds the header data, the currency, the customer with billing and shipping addresses, the
' totals and the item list. Each item carries its own prices and surcharges. Nearly every leaf is
' a String, so numbers and dates stay as raw element text for the consuming code to parse.
Imports ObneDor.EcoSun.Data

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

    'OBJEDNAVKY
    Partial Public Class ShoptetObjednavka

        Partial Public Class ORDER
            Public Property ORDER_ID As String
            Public Property CODE As String
            ''' <summary>
            ''' DATE is a Visual Basic keyword, so the property name is bracketed, and the attribute
            ''' fixes the element name as DATE.
            ''' </summary>
            <Xml.Serialization.XmlElement("DATE")> Public Property [DATE] As String
            Public Property STATUS As String
            Public Property CURRENCY As CurrencyClass
            ''' <summary>
            ''' This is a public field rather than a property, but XmlSerializer maps public fields
            ''' and properties alike, so it still binds to the CUSTOMER element.
            ''' </summary>
            Public CUSTOMER As CustomerClass
            Public Property REMARK As String
            Public Property SHOP_REMARK As String
            Public Property REFERER As String
            Public Property PACKAGE_NUMBER As String
            Public Property VARCHAR1 As String
            Public Property VARCHAR2 As String
            Public Property VARCHAR3 As String
            Public Property TEXT1 As String
            Public Property TEXT2 As String
            Public Property TEXT3 As String
            Public Property WEIGHT As String
            Public Property TOTAL_PRICE As TotalPriceClass
            ''' <summary>
            ''' The attributes expect an ORDER_ITEMS wrapper with one ITEM child per entry, so a
            ''' wrapper holding two ITEM elements yields a list of two. Without them the serializer
            ''' would look for an ITEMS wrapper whose children are named ItemClass.
            ''' </summary>
            <Xml.Serialization.XmlArray("ORDER_ITEMS"), Xml.Serialization.XmlArrayItem("ITEM")> Public Property ITEMS As List(Of ItemClass)

            Public Class CurrencyClass
                Public Property CODE As String
                ''' <summary>
                ''' The rate is kept as text, so converting it is left to the caller, who must pick
                ''' the culture for the decimal separator.
                ''' </summary>
                Public Property EXCHANGE_RATE As String
            End Class

            Public Class CustomerClass
                Public Property EMAIL As String
                Public Property PHONE As String
                Public Property BILLING_ADDRESS As BillingAddressClass
                Public Property SHIPPING_ADDRESS As ShippingAddressClass
                Public Property IP_ADDRESS As String

                ''' <summary>
                ''' Only the billing address carries company and tax identifiers. The shipping
                ''' address below holds just the delivery fields.
                ''' </summary>
                Public Class BillingAddressClass
                    Public Property NAME As String
                    Public Property COMPANY As String
                    Public Property STREET As String
                    Public Property HOUSENUMBER As String
                    Public Property CITY As String
                    Public Property ZIP As String
                    Public Property COUNTRY As String
                    Public Property COMPANY_ID As String
                    Public Property VAT_ID As String
                    Public Property CUSTOMER_IDENTIFICATION_NUMBER As String
                End Class

                Public Class ShippingAddressClass
                    Public Property NAME As String
                    Public Property COMPANY As String
                    Public Property STREET As String
                    Public Property HOUSENUMBER As String
                    Public Property CITY As String
                    Public Property ZIP As String
                    Public Property COUNTRY As String
                End Class

            End Class

            ''' <summary>
            ''' All totals are strings, so any arithmetic between them needs explicit parsing first.
            ''' </summary>
            Public Class TotalPriceClass
                Public Property WITH_VAT As String
                Public Property WITHOUT_VAT As String
                Public Property VAT As String
                Public Property ROUNDING As String
                Public Property PRICE_TO_PAY As String
                Public Property PAID As String
            End Class

            Partial Public Class ItemClass
                Public Property TYPE As String
                Public Property NAME As String
                Public Property AMOUNT As String
                Public Property CODE As String
                Public Property VARIANT_NAME As String
                Public Property EAN As String
                Public Property PLU As String
                Public Property MANUFACTURER As String
                Public Property SUPPLIER As String
                Public Property UNIT As String
                Public Property WEIGHT As String
                Public Property STATUS As String
                Public Property DISCOUNT As String
                ''' <summary>
                ''' Unit and total price share one type, so both are read from the same element
                ''' layout.
                ''' </summary>
                Public Property UNIT_PRICE As PriceClass
                Public Property TOTAL_PRICE As PriceClass
                ''' <summary>
                ''' Having no attributes, this list is read from a SURCHARGES wrapper whose children
                ''' are named Surcharge.
                ''' </summary>
                Public Property SURCHARGES As List(Of Surcharge)


            End Class

        End Class

    End Class

End Class
