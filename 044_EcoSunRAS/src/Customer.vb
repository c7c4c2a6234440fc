Imports System.Web.Http.Description
Imports System.Net.Http

''' <summary>
''' Customer record the service exchanges. It has no validation, so any field may arrive empty or at
''' its default, for example Guid.Empty or 0.
''' </summary>
Public Class Customer
#Region "Customer Properties"
    Public Property CustomerId As Guid
    Property GroupId As Guid
    Property RegistrationNumber As String

    Property OrganizationId As String
    Property CustomerType As CustomerType
    Property CompanyName As String
    Property ProfitCentreCode As String
    Property Person As Person
    Property Persons As List(Of Person)
    Property VATIdentificationNumber As String
    Property TaxIdentificationNumber As String
    Property Phone As String
    Property Mobile As String
    ''' <summary>
    ''' Email zakaznika.
    ''' </summary>
    Property Email As String
    Property Status As String
    Property BillingAddress As CustomerAddress
    Property IBAN As String
    ''' <summary>
    ''' Percentualna zlava.
    ''' </summary>
    Property PercentualDiscount As Decimal
    ''' <summary>
    ''' Level cenovej hladiny.
    ''' </summary>
    Property PriceLevel As Integer
    ''' <summary>
    ''' Datove obdobie splatnosti (v dnoch).
    ''' </summary>
    Property DueDate As Integer
    ''' <summary>
    ''' Deaktivovany zakaznik.
    ''' </summary>
    Property IsDisabled As Boolean
    ''' <summary>
    ''' Priznak, ci zakaznik nie je registrovany.
    ''' </summary>
    Property NotRegistered As Boolean
    Property AssociatedUser As String
    ''' <summary>
    ''' Zoznam dorucovacich adries zakaznika.
    ''' </summary>
    Property ShippingAddresses As List(Of CustomerAddress)
    ''' <summary>
    ''' Zoznam pobociek.
    ''' </summary>
    Property Branches As List(Of CompanyBranch)
    Property DateChanged As Date
    ''' <summary>
    ''' Organizacna jednotka
    ''' </summary>
    Property OrganizationalUnit As String
    ''' <summary>
    ''' Turnover and TurnoverDiscount are plain values and are not computed in this class.
    ''' </summary>
    Property Turnover As Decimal
    Property TurnoverDiscount As Decimal
#End Region

End Class
