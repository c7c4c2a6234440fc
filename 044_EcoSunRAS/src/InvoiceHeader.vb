' Defines plain request/response data classes for invoices. InvoiceBase holds the fields shared by
' two shapes. InvoiceHeader adds the customer's contact and address details as flat strings.
' Invoice instead references structured customer, address and branch objects, VAT breakdowns and a
' list of InvoiceItem lines. No behaviour or validation is defined, so every property starts as
' Nothing or zero until assigned.
Imports System.ComponentModel.DataAnnotations
Imports System.Net.Http.Formatting

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Config
Imports ObneDor.Fw.Web

#Region "Request/Response objects"
''' <summary>
''' Both InvoiceHeader and Invoice inherit these properties, so a field added here appears in both
''' shapes.
''' </summary>
Public Class InvoiceBase
	Public Property InvoiceId As Guid
	Public Property InvoiceNumber As Long
	Public Property ReferenceNumber As String
	Public Property InvoiceDate As Date
	Public Property Issued As Date
	Public Property DueDate As Date
	Public Property Total As Decimal
	Public Property TotalBase As Decimal
	Public Property TotalFC As Decimal
	Public Property TotalBaseFC As Decimal
	Public Property TotalPaidFC As Decimal
	Public Property TotalPaid As Decimal
	''' <summary>
	''' Paid is stored separately from TotalPaid and Total, and nothing here keeps them consistent.
	''' </summary>
	Public Property Paid As Boolean
	Public Property Currency As String
	Public Property Responsible As User
End Class
''' <summary>
''' Customer data lives directly on the header as strings rather than in CustomerInfo or
''' CustomerAddress objects.
''' </summary>
Public Class InvoiceHeader
	Inherits InvoiceBase

	Public Property RegistrationNumber As String
	Public Property CompanyName As String
	Public Property VATIdentificationNumber As String
	Public Property TaxIdentificationNumber As String
	Public Property Phone As String
	Public Property Mobile As String
	Public Property Email As String
	Public Property Street As String
	Public Property City As String
	Public Property Postcode As String
End Class
Public Class Invoice
	Inherits InvoiceBase

	Public Property Customer As CustomerInfo
	Public Property DeliveryMethod As String
	Public Property PaymentMethod As ePaymentMethod
	Public Property BillingAddress As CustomerAddress
	Public Property ShippingAddress As CustomerAddress
	Public Property Consignee As CompanyBranchInfo
	Public Property BaseReducedVAT As Decimal
	Public Property BaseStandardVAT As Decimal
	Public Property TotalZeroVAT As Decimal
	Public Property TotalReducedVAT As Decimal
	Public Property TotalStandardVAT As Decimal
	''' <summary>
	''' Items is never initialised here, so it stays Nothing until a caller assigns a list, and code
	''' that loops over it must check first.
	''' </summary>
	Public Property Items As List(Of InvoiceItem)
End Class
Public Class InvoiceItem
	Public Property ItemNo As Decimal 'poradové číslo položky
	Public Property ProductId As Guid
	Public Property ProductCode As String
	Public Property ProductName As String
	Public Property StockCode As String
	Public Property Quantity As Decimal
	Public Property MeasureUnit As String
	Public Property UnitPrice As Decimal
	Public Property UnitPriceVAT As Decimal
	Public Property UnitPriceFC As Decimal
	Public Property UnitPriceVATFC As Decimal
	Public Property VATRate As Decimal
End Class

#End Region ' Request/Response objects
