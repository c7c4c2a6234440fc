' Order response that exposes its transaction, shipment and customer order numbers through
' IOrderData, with its errors formatted by PostErrorData.
Namespace Sds.API.Models
Public Class OrderApiResponse
    Inherits ApiResponseBase(Of PostErrorData)
    Implements IOrderData

    ''' <summary>
    ''' Backing fields for the IOrderData properties below, where each property reads and writes its
    ''' field directly with no checks.
    ''' </summary>
    Private dTransactionNum As ULong
    Private dShipmentNum As String
    Private dCustOrderNum As String

    ''' <summary>
    ''' TransactionNum is unsigned, so it stays 0 when never set.
    ''' </summary>
    Public Property TransactionNum As ULong Implements IOrderData.TransactionNum
        Get
            Return Me.dTransactionNum
        End Get
        Set(ByVal value As ULong)
            Me.dTransactionNum = value
        End Set
    End Property

    Public Property ShipmentNum As String Implements IOrderData.ShipmentNum
        Get
            Return Me.dShipmentNum
        End Get
        Set(ByVal value As String)
            Me.dShipmentNum = value
        End Set
    End Property

    Public Property CustOrderNum As String Implements IOrderData.CustOrderNum
        Get
            Return Me.dCustOrderNum
        End Get
        Set(ByVal value As String)
            Me.dCustOrderNum = value
        End Set
    End Property
End Class
End Namespace
