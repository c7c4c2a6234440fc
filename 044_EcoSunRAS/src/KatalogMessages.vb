' Defines the data-contract classes that carry catalog product data: customer prices, warehouse
' stock, parameters, filter categories, manufacturers, translations, variants, images, e-shop
' status and product groups. Only members marked DataMember belong to the data contract. The
' Friend members have no DataMember mark, so they stay outside the serialized shape and carry keys
' and objects used only inside the assembly. ProductVariant holds a list of ProductStock rows, and
' ProductGroupHelper fills ProductGroup.
Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Newtonsoft.Json

#Region "Messages"
''' <summary>
''' One customer-specific price for a customer and a PrevadzkaId, of the given PriceType, as a net
''' value and a value with VAT.
''' </summary>
<DataContract, Serializable>
Public NotInheritable Class ProductCustomerPrice
    <DataMember>
    Public Property CustomerId As Guid
    <DataMember>
    Public Property PrevadzkaId As Guid

    <DataMember>
    Public Property CustomerRegistrationNumber As String
    <DataMember>
    Public Overloads Property PriceType As ProductPriceType
    <DataMember>
    Public Property Price As Decimal
    <DataMember>
    Public Property PriceVAT As Decimal
End Class

<DataContract, Serializable>
Public NotInheritable Class ProductStock
    <DataMember>
    Public Property WarehouseCode As String
    <DataMember>
    Public Property Disposable As Decimal
    <DataMember>
    Public Property StockLevel As Decimal
    <DataMember>
    Public Property PossibleToProduce As Decimal
    <DataMember>
    Public Property Contracted As Decimal
    <DataMember>
    Public Property ProductValidity As ProductValidity

    ''' <summary>
    ''' This Friend property and the four after it have no DataMember mark, so the data-contract
    ''' serializer neither writes nor reads them.
    ''' </summary>
    Friend Property VarantRodic As Guid
    Friend Property ProductId As Guid
    Friend Property KartaOid As Guid
    Friend Property Typ As eTypKarty
    Friend Property Neviazany As Boolean 'na urovni KartaVariant
End Class

<DataContract, Serializable>
Public NotInheritable Class ProductParameter
    <DataMember>
    Public Property ParameterGroupName As String


    <DataMember>
    Public Property ParameterName As String

    <DataMember>
    Public Property ParameterId As Guid

    <DataMember>
    Public Property ParameterType As ProductParameterType

    ''' <summary>
    ''' Values has no initializer here, so it stays Nothing until someone assigns a list.
    ''' </summary>
    <DataMember>
    Public Property Values As List(Of String)

    Friend Property ProductId As Guid
End Class


<DataContract, Serializable>
Public NotInheritable Class ProductFilterCategory
    <DataMember>
    Public Property Filter As Guid

    <DataMember>
    Public Property Category As Guid
End Class

<DataContract, Serializable>
Public NotInheritable Class ProductManufacturer
    <DataMember>
    Public Property ManufacturerId As Guid

    <DataMember>
    Public Property Name As String
End Class

<DataContract, Serializable>
Public NotInheritable Class ProductTranslation

    <DataMember>
    Public Property Language As String

    <DataMember>
    Public Property DisplayName As String

    <DataMember>
    Public Property Description As String

    <DataMember>
    Public Property DescriptionShort As String
End Class

<DataContract, Serializable>
Public NotInheritable Class ProductVariant

    <DataMember>
    Public Property CatalogCode As String

    <DataMember>
    Public Property VariantId As Guid


    <DataMember>
    Public Property Code As String

    ''' <summary>
    ''' Name is excluded from both XML and data-contract serialization, so it only exists on the
    ''' in-memory object.
    ''' </summary>
    <XmlIgnore, IgnoreDataMember>
    Public Overloads Property Name As String

    <DataMember>
    Public Property EAN As String


    <DataMember>
    Public Property Stock As List(Of ProductStock)

    Friend Property VariantRodic As Guid

    ''' <summary>
    ''' Starts Stock as an empty list so callers can add to it at once. The data-contract serializer
    ''' does not run this constructor when it deserializes, so Stock keeps whatever the payload
    ''' supplies.
    ''' </summary>
    Public Sub New()
        Stock = New List(Of ProductStock)
    End Sub
End Class


Public Class ProductImage
    ''' <summary>
    ''' This Friend field links the image to its catalog record, and Open reads its content through
    ''' it.
    ''' </summary>
    Friend Obrazok As tKatalog.KatalogKartaObrazok

    <DataMember>
    Public Property ImageId As Guid

    <DataMember>
    Public Property Name As String

    <DataMember>
    Public Property Size As Int64

    <DataMember>
    Public Property Width As Int64

    <DataMember>
    Public Property Height As Int64

    <DataMember>
    Public Property DateChanged As Date

    <DataMember>
    Public Property Type As String

    ''' <summary>
    ''' Returns Nothing when no Obrazok is attached, because the null-conditional call
    ''' short-circuits; otherwise it returns whatever VratStream gives.
    ''' </summary>
    Friend Function Open() As Stream
        Return Obrazok?.VratStream
    End Function
End Class

Public Class ProductEshopStatus
    <DataMember>
    Public Property ProductId As Guid
    <DataMember>
    Public Property ProductCode As String
    <DataMember>
    Public Property Status As eProductStatus
End Class

#End Region
''' <summary>
''' A flat projection of a tKartaSkupina record: its Oid, its Skupina and its Nazov.
''' </summary>
<DataContract, Serializable>
Public NotInheritable Class ProductGroup
    <DataMember>
    Public Property ProductGroupId As Guid

    <DataMember>
    Public Property Code As String

    <DataMember>
    Public Property Name As String
End Class
