' Pairs one ShipmentData with one ServicesData in a single object.
Namespace Sds.API.Models
Public Class ShipmentOrderData
    Public Property Shipment As ShipmentData
    Public Property Services As ServicesData
End Class
End Namespace
