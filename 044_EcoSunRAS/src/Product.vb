Imports System.Collections.Generic
Imports ObneDor.EcoSun.Data.Pam

Public Class Product

    ''' <summary>
    ''' Every list is created here, so callers can add items without a null check. Price,
    ''' SecondaryUnit, ProductGroup and Manufacturer are not created and stay Nothing until they
    ''' are set.
    ''' </summary>
    Public Sub New()
        Images = New List(Of ProductImage)()
        CustomerPrices = New List(Of ProductCustomerPrice)()
        OtherPrices = New List(Of ProductPrice)
        Variants = New List(Of ProductVariant)
        Units = New List(Of SecondaryUnit)
        ' Categories holds category ids, kept apart from the text fields Category1 to
        ' Category5; one is not filled from the other here.
        Categories = New List(Of Guid)()
        Stock = New List(Of ProductStock)
        Parameters = New List(Of ProductParameter)
        FilterCategories = New List(Of ProductFilterCategory)
    End Sub

    Public Property ProductId As Guid

    Public Property ProductCode As String

    Public Property Name As String
    Public Property Name2 As String
    Public Property Name3 As String

    Public Property EAN As String

    Public Property Unit As String

    ''' <summary>
    ''' Používá se pouze v rozhraní pro editaci
    ''' Pouze pro čtení pro Frontend!
    ''' </summary>
    Public Property SecondaryUnit As SecondaryUnit

    ''' <summary>
    ''' Pouze pro čtení pro Frontend!
    ''' </summary>
    Public Property Units As List(Of SecondaryUnit)

    ''' <summary>
    ''' Catalog Number
    ''' </summary>
    Public Property CatalogNumber As String

    Public Property ProductGroup As ProductGroup

    ''' <summary>
    ''' Kategorie 1-5
    ''' </summary>
    Public Property Category1 As String
    Public Property Category2 As String
    Public Property Category3 As String
    Public Property Category4 As String
    Public Property Category5 As String

    ''' <summary>
    ''' Selected Categories Id
    ''' </summary>
    Public Property Categories As List(Of Guid)

    Public Property FilterCategories As List(Of ProductFilterCategory)

    Public Property Images As List(Of ProductImage)

    Public Property CustomerPrices As List(Of ProductCustomerPrice)
    Public Property Variants As List(Of ProductVariant)
    ''' <summary>
    ''' Price is a single record and starts as Nothing; records for other price levels or
    ''' currencies go in OtherPrices.
    ''' </summary>
    Public Property Price As ProductPrice
    Public Property OtherPrices As List(Of ProductPrice)

    ''' <summary>
    ''' A Decimal defaults to 0, so an unset purchase price cannot be told apart from a real
    ''' zero.
    ''' </summary>
    Public Property LastPurchasePrice As Decimal

    Public Property VATRate As Decimal

    Public Property Stock As List(Of ProductStock)
    Public Property Parameters As List(Of ProductParameter)

    ''' <summary>
    ''' Váha v kg
    ''' </summary>
    Public Property Weight As Decimal
    Public Property Manufacturer As ProductManufacturer
    Public Property HtmlDescription As String
    Public Property IsGroupProduct As Boolean
    Public Property IsCommodity As Boolean
    ''' <summary>
    ''' Nullable, so a product can have no group parent; IsGroupProduct is a separate flag and
    ''' is not derived from it.
    ''' </summary>
    Public Property GroupParentId As Guid?

    Public Property TagMS As String
    ' Tag2-10 definice je v FENREVEL systému
    ' Obsah se načítá z FENREVEL systému a zobrazuje se ve frontendu
    Public Property Tag02 As String
    Public Property Tag03 As String
    Public Property Tag04 As String
    Public Property Tag05 As String
    Public Property Tag06 As String
    Public Property Tag07 As String
    Public Property Tag08 As String
    Public Property Tag09 As String
    ''' <summary>
    ''' Tag10 obsahuje kód hledaného produktu
    ''' </summary>
    Public Property Tag10 As String

    ''' <summary>
    ''' Kód výrobce podle číselníku JK
    ''' </summary>
    Public Property JKPOV As String

    ''' <summary>
    ''' Strings default to Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Public Property DataNo1 As String

    ' Multi-Language Support
    Public Property NameLng1 As String
    Public Property NameLng2 As String
    Public Property NameLng3 As String
    Public Property NameLng4 As String

    ''' <summary>
    ''' Příznak nepřiznávat daslší slevy na produktu
    ''' </summary>
    Public Property ApplyNoDiscounts As Boolean

    ''' <summary>
    ''' Statut produktu pro odeslání na webshop 
    ''' </summary>
    Public Property StavProduktuNaEshope As eProductStatus

End Class
