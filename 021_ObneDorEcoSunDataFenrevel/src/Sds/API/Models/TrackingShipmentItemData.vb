' Per-item record of the item number, an eSdsStavDoruceniaBalika code, detail text and the change
' time.
Namespace Sds.API.Models
Public Class TrackingShipmentItemData
    Public Property ItemNum As String
    Public Property TrackingCode As eSdsStavDoruceniaBalika
    Public Property TrackingDetail As String
    Public Property TrackingChanged As Date
End Class
End Namespace
