' Links a transaction number to its per-item tracking entries.
Namespace Sds.API.Models
Public Class TrackingData
    Public Property TransactionNum As ULong
    Public Property ShipmentItems As TrackingShipmentItemData()
End Class
End Namespace
