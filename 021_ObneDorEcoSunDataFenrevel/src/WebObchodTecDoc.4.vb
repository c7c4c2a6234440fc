' Declares the data shapes that the web-shop class WebObchodTecDoc exchanges: a category record, a
' stock-and-price record, and an XML order document. The category and availability classes carry
' no name attributes, so under default serializer settings their property names are the field
' names on the wire. The order classes nest as orders, order, header and detail, with addresses
' and items under those, and XmlSerializer attributes fix the element names. The classes hold no
' logic and share no state.
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Text.Json
Imports System.Text.Json.Serialization.Metadata
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Data.XtraReports.Wizard.ChartWizardTypes
Imports DevExpress.Docs.Model
Imports DevExpress.Xpo.DB.Helpers.DBInfoNodes
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data.WebObchodProduct
Imports ObneDor.EcoSun.Data.WebObchodStock
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Window
Imports WinSCP

Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase


    ''' <summary>
    ''' Property names are kept exactly as written because they double as serialized field names, so
    ''' renaming one breaks the mapping. Position and product_list_default are plain integers.
    ''' </summary>
    Public Class ProductCategory
        Public Property import_id As String
        Public Property parent_import_id As String
        Public Property tecdoc_id As String
        Public Property parent_tecdoc_id As String
        Public Property title As String
        Public Property meta_keywords As String
        Public Property meta_description As String
        Public Property guide_post_title As String
        Public Property menu_title As String
        Public Property short_title As String
        Public Property page_title As String
        Public Property position As Integer
        Public Property active As Boolean
        Public Property feed_heureka_categorytext As String
        Public Property feed_google_categoryid As String
        Public Property feed_zbozi_categorytext As String
        Public Property show_intro_text As Boolean
        Public Property intro_text As String
        Public Property show_outro_text As Boolean
        Public Property anotation_text As String
        Public Property product_list_default As Integer
        Public Property product_list_row As Boolean
        Public Property product_list_card As Boolean
        Public Property only_bonus_program As Boolean
        Public Property filter_news As Boolean
        Public Property filter_availability As Boolean
        Public Property filter_manufacturer As Boolean
        Public Property show_variants_allways As Boolean
        Public Property hide_subcategory_products As Boolean
        Public Property show_subcategories As Boolean
        Public Property outro_text As String
    End Class

    ''' <summary>
    ''' Private, so only code inside WebObchodTecDoc, including its other partial parts, can use it.
    ''' Amount and price are Decimal, so quantities and prices keep exact fractional values.
    ''' </summary>
    Private Class ProductAvailability
        Public Property import_id As String
        Public Property catalogue_code As String
        Public Property stock_id As String
        Public Property amount As Decimal
        Public Property price As Decimal
    End Class

    ''' <summary>
    ''' XmlRoot makes the document element "orders" instead of the class name.
    ''' </summary>
    <XmlRoot("orders")>
    Public Class orders
        ''' <summary>
        ''' XmlElement on a list writes each order as a repeated "order" element directly under
        ''' "orders", with no wrapper element around the list.
        ''' </summary>
        <XmlElement("order")>
        Public Property OrderList As List(Of order)
    End Class

    Public Class order
        Public Property order_header As order_header
        Public Property order_detail As order_detail
    End Class

    Public Class order_header
        ''' <summary>
        ''' UInt16 limits the order id to 0 through 65535, so a larger value in the XML fails
        ''' deserialization. The order number, as UInt64, has no such limit.
        ''' </summary>
        Public Property order_id As UInt16
        Public Property order_number As UInt64
        ''' <summary>
        ''' The brackets are needed because Date is a VB keyword, and XmlElement keeps the element
        ''' name lowercase "date". The value stays text, so no date format is parsed.
        ''' </summary>
        <XmlElement("date")>
        Public Property [date] As String
        Public Property payment As String
        Public Property shipping As String
        Public Property id_relation As String
        Public Property id_payment As Integer
        Public Property id_shipment As Integer
        Public Property id_relation_ext As String
        Public Property personal_collection_branch As String
        Public Property currency As String
        ''' <summary>
        ''' The total is kept as a string, so any decimal separator in the XML passes through
        ''' unparsed.
        ''' </summary>
        Public Property total_price_DPH As String
        Public Property ico As String
        Public Property dic As String
        Public Property email As String
        Public Property fax As String
        Public Property import_id As String
        Public Property order_source As String
        Public Property note As String

        ''' <summary>
        ''' XmlArray adds a "customer_addresses" wrapper element. Each entry inside it is named
        ''' after the type, address.
        ''' </summary>
        <XmlArray("customer_addresses")>
        Public Property customer_addresses As List(Of address)
    End Class

    <XmlRoot("address")>
    Public Class address
        Public Property type As String
        Public Property telephone As String
        Public Property company As String
        Public Property name As String
        Public Property c_firstname As String
        Public Property c_lastname As String
        Public Property street As String
        Public Property post_code As String
        Public Property city As String
        Public Property country As String
        Public Property state_iso As String
    End Class
    Public Class order_detail

        ''' <summary>
        ''' Unlike the addresses, items appear as repeated "order_item" elements directly inside
        ''' order_detail, with no wrapper element.
        ''' </summary>
        <XmlElement("order_item")>
        Public Property order_items As List(Of order_item)

    End Class
End Class
