' Plain data classes describe a product: its identity, names in several languages, categories,
' default and customer prices, pictures, documents, measures and stock per warehouse. Product is
' the root, and it holds lists of ProductDefaultPrice, ProductCustomerPrice and ProductStock, plus
' two Dimension values. None of the classes has behaviour, so callers fill and read the properties
' directly. Most lists start out empty, but Prices, Volume and Weight stay Nothing until they are
' assigned.
Imports ObneDor.EcoSun.Data

Public Class Product

   Public Property ProductCode As String

   Public Property ProductId As Guid

   Public Property EAN As String

   Public Property VariantCode As String

   Public Property VariantType As tKatalog.eVariantTyp

   Public Property IsGroupProduct As Boolean

   Public Property Name As String

   Public Property Name2 As String

   Public Property Name3 As String

   Public Property NameLng1 As String

   Public Property NameLng2 As String

   Public Property NameLng3 As String

   Public Property NameLng4 As String

   Public Property Name2Lng1 As String

   Public Property Name2Lng2 As String

   Public Property Name2Lng3 As String

   Public Property Name2Lng4 As String

   Public Property DepositName As String

   Public Property Category1 As String

   Public Property Category2 As String

   Public Property Category3 As String

   Public Property Category4 As String

   Public Property Category5 As String

   ''' <summary>
   ''' The list is created with each new instance, so callers can Add to it at once without a null
   ''' check.
   ''' </summary>
   Public Property Categories As List(Of Guid) = New List(Of Guid)

   ''' <summary>
   ''' There is no initializer here, unlike the other lists, so Prices is Nothing until it is
   ''' assigned and must be checked before it is iterated.
   ''' </summary>
   Public Property Prices As List(Of ProductDefaultPrice)

   Public Property CustomerPrices As List(Of ProductCustomerPrice) = New List(Of ProductCustomerPrice)

   Public Property Pictures As List(Of Picture) = New List(Of Picture)

   Public Property Documents As List(Of Document) = New List(Of Document)

   Public Property MeasurementUnit As String

   Public Property VAT As Decimal

   Public Property NetBiz02 As String

   Public Property NetBiz03 As String

   Public Property NetBiz04 As String

   Public Property NetBiz05 As String

   Public Property NetBiz06 As String

   Public Property NetBiz07 As String

   Public Property NetBiz08 As String

   Public Property NetBiz09 As String

   Public Property NetBiz10 As String

   ''' <summary>
   ''' A Dimension pairs a unit name with an amount; for example, Unit "kg" with UnitCount 2.5.
   ''' </summary>
   Public Property Volume As Dimension

   Public Property Weight As Dimension

   Public Property ApplyNoDiscounts As Boolean

   ''' <summary>
   ''' Both parent ids are nullable, and Nothing means the product has no parent of that kind.
   ''' </summary>
   Public Property VariantParentId As Guid?

   Public Property GroupParentId As Guid?

   Public Property Manufacturer As String

   Public Property HasHtmlDescription As Boolean

   Public Property Stock As List(Of ProductStock) = New List(Of ProductStock)

End Class

Public Class Dimension

   Public Property Unit As String

   Public Property UnitCount As Decimal

End Class

Public NotInheritable Class ProductDefaultPrice

   Public Property PriceType As ProductPriceType

   Public Property Base As Decimal

   Public Property WithVAT As Decimal

   Public Property OriginalBase As Decimal

   Public Property OriginalWithVAT As Decimal

   Public Property Currency As String

   Public Property DepositPrice As Decimal

End Class

Public NotInheritable Class ProductCustomerPrice

   Public Property CustomerId As Guid

   Public Property PriceType As ProductPriceType

   Public Property Base As Decimal

   Public Property WithVAT As Decimal

   Public Property Currency As String

   Public Property CustomerDicount As Boolean

End Class

Public NotInheritable Class ProductStock

   ''' <summary>
   ''' Katalog and Neviazany are Friend, so code outside this assembly can neither read nor set
   ''' them, unlike the other members.
   ''' </summary>
   Friend Property Katalog As Guid

   Public Property WarehouseCode As String

   Public Property Disposable As Decimal

   Public Property Real As Decimal

   Friend Property Neviazany As Boolean

   Public Property ProductValidity As ProductValidity

End Class
