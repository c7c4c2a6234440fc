' TrackingShipmentData: written from its caller (CalririoService reads the shipment's tracking state of
' CalririoTrackingData.shipmentTracking).
Namespace Calririo.API.Models
    ''' <summary>
    ''' Tracking part of a Calririo shipping order (GET shipping-orders/{id}).
    ''' </summary>
    Public Class TrackingShipmentData
        Public Property state As String
    End Class
End Namespace
