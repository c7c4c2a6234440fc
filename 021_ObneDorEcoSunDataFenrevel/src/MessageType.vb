''' <summary>
''' Shipment status codes with explicit, non-contiguous values: 7, 11, 16, 19, 21 and 22 have no
''' member, so casting an arbitrary integer may yield an unnamed value.
''' </summary>
Public Enum MessageType
    UnknownStatus = 0
    Consolidation = 1
    Inbound = 2
    OutForDelivery = 3
    DriversReturn = 4
    PickUp = 5
    SystemReturn = 6
    Warehouse = 8
    InboundException = 9
    HubScan = 10
    CustomsClearanceProcess = 12
    Delivered = 13
    DeliveryAttemptNotSuccessful = 14
    DriversPickUp = 15
    ExportImportCleared = 17
    AdditionalInformation = 18
    Loading = 20
    DeliveredToPickupPoint = 23
End Enum
