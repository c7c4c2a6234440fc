' Holds one shipment address as plain properties: an optional numeric type, location, a handling
' time window, contact details and the ShipmentItemData entries tied to that address. The
' directive turns off the naming-style analyzer warning IDE1006 for the rest of the file.
#Disable Warning IDE1006
Namespace Sds.API.Models

    Public Class ShipmentAddressData
        ''' <summary>
        ''' Address type (O – Origin, D – destination or N – Notify party)
        ''' </summary>
        Public Property Type As Integer?
        Public Property Id As String
        Public Property Name As String
        Public Property Name2 As String
        Public Property Country As String
        Public Property City As String
        Public Property Region As String
        Public Property Street As String
        Public Property NumOri As String
        Public Property NumDesc As String
        Public Property PostCode As String
        ''' <summary>
        ''' Square brackets let the reserved word Long serve as the property name; both coordinates
        ''' are kept as text.
        ''' </summary>
        Public Property [Long] As String
        Public Property Lat As String
        Public Property HandlingFrom As Date?
        Public Property HandlingTo As Date?
        Public Property ContactFirstname As String
        Public Property ContactSurname As String
        Public Property ContactTel As String
        Public Property ContactEmail As String
        Public Property Code As String
        Public Property Note As String
        Public Property ShipmentItems As ShipmentItemData()

    End Class

End Namespace
