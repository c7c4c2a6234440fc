' Declares the data carriers for offers, and none of them contains any logic. OfferInfo pairs an
' offer with CustomerInfo and CompanyBranchInfo values and adds FC totals and a StatusOD string.
' Offer instead holds Customer and CompanyBranch objects, plus currency, document type and
' profit-centre code. Both types share OfferItem for their lines. OfferWriteResult pairs a Guid
' with an internal offer number.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Web.Http
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class OfferInfo
#Region "Properties"
    Public Property OfferId As Guid
    Public Property OfferNumber As String
    Public Property InternalOfferNumber As String
    Public Property Customer As CustomerInfo
    Public Property DeliveryMethod As String
    Public Property PaymentMethod As ePaymentMethod
    Public Property Status As OrderStatus
    Public Property StatusOD As String
    Public Property BillingAddress As CustomerAddress
    Public Property ShippingAddress As CustomerAddress
    Public Property Consignee As CompanyBranchInfo
    ''' <summary>
    ''' Created empty with each instance, so callers can add items at once. The setter can still
    ''' replace the list with Nothing.
    ''' </summary>
    Public Property Items As New List(Of OfferItem)
    Public Property Created As Date
    Public Property ExpeditionDate As Date
    Public Property Comment As String

    ''' <summary>
    ''' The totals are stored separately from Items. Nothing here sums the lines, so whoever fills
    ''' an offer must keep the totals consistent with its items.
    ''' </summary>
    Public Property TotalPrice As Decimal
    Public Property TotalPriceVAT As Decimal
    ''' <summary>
    ''' The FC pair sits beside the plain totals, and this class converts nothing between them.
    ''' </summary>
    Public Property TotalPriceVATFC As Decimal
    Public Property TotalPriceFC As Decimal

#End Region

End Class

Public Class OfferItem
#Region "Properties"
    Public Property ProductId As Guid
    Public Property ProductCode As String          ' KOD
    Public Property ProductName As String       ' POPIS
    Public Property StockCode As String
    Public Property Quantity As Decimal            ' MNOZSTVO    
    Public Property MeasureUnit As String       ' MJ
    Public Property UnitPrice As Decimal           ' CN
    Public Property UnitPriceVAT As Decimal           ' CN s DPH
    Public Property UnitPriceFC As Decimal
    Public Property UnitPriceVATFC As Decimal
    ''' <summary>
    ''' This is only a flag. The price fields of a discount line keep whatever values and signs the
    ''' caller assigns.
    ''' </summary>
    Public Property IsDiscount As Boolean
    Public Property Weight As Decimal
    Public Property VATRate As Decimal

    Public Property Comment As String

#End Region

End Class

Public Class Offer

    ''' <summary>
    ''' The explicit parameterless constructor keeps the type creatable by serializers and object
    ''' initializers. Its only effect is the Items initializer.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Properties"
    Public Property OfferId As Guid
    Public Property OfferNumber As String
    Public Property InternalOfferNumber As String
    Public Property DocumentType As String
    Public Property Customer As Customer
    Public Property Currency As String
    Public Property DeliveryMethod As String
    Public Property PaymentMethod As ePaymentMethod
    Public Property BillingAddress As CustomerAddress
    Public Property ShippingAddress As CustomerAddress
    Public Property Consignee As CompanyBranch
    Public Property Items As New List(Of OfferItem)
    Public Property Created As Date
    Public Property ExpeditionDate As Date
    Public Property Comment As String

    Public Property TotalPrice As Decimal
    Public Property TotalPriceVAT As Decimal

    Public Property ProfitCentreCode As String

#End Region

End Class

''' <summary>
''' Sealed, so the shape of this result cannot be extended by inheritance.
''' </summary>
Public NotInheritable Class OfferWriteResult

    ''' <summary>
    ''' Both values default to Guid.Empty and Nothing until set.
    ''' </summary>
    Public Property OasisOfferId As Guid

    Public Property InternalOfferNumber As String

End Class
