' Contracts for order records and error reporting: GetAllErrors gathers every error into a single
' string, and an order carries a transaction number plus shipment and customer order numbers.
Namespace Sds.API.Models

    Public Interface IErrorDescription
        Function GetAllErrors() As String
    End Interface

    Public Interface IOrderData
        Property TransactionNum As ULong

        ''' <summary>
        ''' Ev.číslo zásielky
        ''' </summary>
        Property ShipmentNum As String

        ''' <summary>
        ''' Číslo objednávky zákazníka
        ''' </summary>
        Property CustOrderNum As String
    End Interface
End Namespace

Namespace Calririo.API.Models
    ''' <summary>
    ''' Same signature as IErrorDescription, but a distinct type, so an implementer of one does not
    ''' satisfy the other.
    ''' </summary>
    Public Interface CalririoIErrorDescription
        Function GetAllErrors() As String
    End Interface
End Namespace
