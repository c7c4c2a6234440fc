' Holds plain data classes nested inside WebObchodTecDoc, with no logic of their own. order_item
' describes one order line and refers to a price_levels object, which holds a list of
' price_level_common entries. Customer carries a customer's contact, address, billing and account
' values. Properties use public get/set, and one XML attribute shapes how the price levels
' serialize.
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports System.Text.Json
Imports System.Xml.Serialization
Imports DevExpress.Utils.Drawing
Imports ObneDor.Fw.Data.Base.Data

Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase

    ''' <summary>
    ''' Nearly every value, including quantities, prices and tax rate, is kept as a String, so these
    ''' classes do no number parsing or formatting. Only import_id is numeric, and as a UShort it
    ''' holds 0 to 65535.
    ''' </summary>
    Public Class order_item

        Public Property import_id As UShort
        Public Property tecdoc_supplier_number As String
        Public Property quantity As String
        Public Property unit_price_DPH As String
        Public Property unit_price_wo_DPH As String
        Public Property price_DPH As String
        Public Property price_wo_DPH As String
        Public Property tax_rate As String
        Public Property title As String
        Public Property catalogue_code As String
        Public Property unit_price_wo_DPH_wo_advance As String
        Public Property priceEU_DPH As String
        Public Property priceEU_wo_DPH As String
        Public Property discount_DPH As String
        Public Property discount_wo_DPH As String
        Public Property price_advance As String
        Public Property manufacturer As String
        ''' <summary>
        ''' One price_levels instance per line, wrapping the list of price_level_common entries.
        ''' </summary>
        Public Property price_levels As price_levels
        Public Property unit As String
        Public Property stock As String
        Public Property last_product As String
        Public Property obnedor_id As String
        Public Property internal_code As String
        Public Property tecdoc_copy As String
        Public Property note As String

    End Class

    Public Class price_levels
        ''' <summary>
        ''' XmlElement on a List makes XmlSerializer write each entry as a repeated
        ''' price_level_common element directly inside price_levels, with no extra array wrapper.
        ''' Dropping it changes the XML shape.
        ''' </summary>
        <XmlElement("price_level_common")>
        Public Property price_level_common As List(Of price_level_common)
    End Class

    Public Class price_level_common
        Public Property id As String
        Public Property name As String
    End Class

    ''' <summary>
    ''' Unlike order_item, import_id here is a String, so ids are not limited to the UShort range.
    ''' </summary>
    Public Class Customer
        Public Property import_id As String
        Public Property lastname As String
        Public Property company As String
        Public Property firstname As String
        Public Property street_address As String
        Public Property postcode As String
        Public Property city As String
        Public Property state As String
        Public Property telephone As String

        ''' <summary>
        ''' These billing_ fields mirror the unprefixed address fields above, so the two addresses
        ''' are stored separately.
        ''' </summary>
        Public Property billing_lastname As String
        Public Property billing_company As String
        Public Property billing_firstname As String
        Public Property billing_street_address As String
        Public Property billing_postcode As String
        Public Property billing_city As String
        Public Property billing_state As String
        Public Property billing_telephone As String

        Public Property email_address As String
        Public Property password As String
        Public Property salutation As String
        Public Property fax As String
        Public Property web As String
        Public Property newsletter As Integer
        Public Property ico As String
        Public Property dic As String
        Public Property info_type As String
        Public Property info_block As Integer
        Public Property info_currency As String
        Public Property comment As String
        Public Property dodger As Integer
        Public Property bank As String
        Public Property bank_number As String
        Public Property specific_symbol As String
        ''' <summary>
        ''' kredit and bonus_points are Decimal, so they keep exact decimal fractions.
        ''' </summary>
        Public Property kredit As Decimal
        Public Property maturity As Integer
        Public Property paying As String
        Public Property companyId As String
        Public Property roleId As String
        Public Property bonus_points As Decimal
        Public Property bonus_clear_history As Integer
    End Class

End Class
