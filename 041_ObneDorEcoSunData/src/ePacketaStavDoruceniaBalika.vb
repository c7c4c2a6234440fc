Imports System.Xml.Serialization
Imports System.ComponentModel

#Region "Packeta"

''' <summary>
''' Each XmlEnum string equals its member's value, so XML holds the number as text; for example,
''' Delivered is written as "7". Keep this match when adding members, because the string alone
''' decides what is read and written. Values 8 and 13 have no member. XmlSerializer rejects a
''' status string with no matching XmlEnum and raises an error; such a value is not mapped to
''' Unknown.
''' </summary>
Public Enum ePacketaStavDoruceniaBalika

    ' Definition:
    '   The list of predefined packet statuses.
    <XmlEnum("0")><Description("Not yet checked.")> NotYetChecked = 0 ' Not yet checked.
    <XmlEnum("1")><Description("We have received the packet data. Freshly created packet.")> ReceivedData = 1 ' We have received the packet data. Freshly created packet.
    <XmlEnum("2")><Description("Packet has been accepted at our branch.")> Arrived = 2 ' Packet has been accepted at our branch.
    <XmlEnum("3")><Description("Packet Is waiting To be dispatched from branch branchId To branch destinationBranchId.")> PreparedForDeparture = 3 ' Packet Is waiting To be dispatched from branch branchId To branch destinationBranchId.
    <XmlEnum("4")><Description("Packet Is On the way from branch branchId To branch destinationBranchId.")> Departed = 4 ' Packet Is On the way from branch branchId To branch destinationBranchId.
    <XmlEnum("5")><Description("Packet has been delivered To its destination (branchId), the customer has been informed via SMS.")> ReadyForPickup = 5 ' Packet has been delivered To its destination (branchId), the customer has been informed via SMS.
    <XmlEnum("6")><Description("Packet has been handed over To an external carrier For delivery. It can be traced via carrier's tracking application under externalTrackingCode.")> HandedToCarrier = 6 ' Packet has been handed over To an external carrier For delivery. It can be traced via carrier's tracking application under externalTrackingCode.
    <XmlEnum("7")><Description("Packet was picked up by the customer at the branch.")> Delivered = 7 ' Packet was picked up by the customer at the branch.
    <XmlEnum("9")><Description("Packet Is On the way back To the sender.")> PostedBack = 9 ' Packet Is On the way back To the sender.
    <XmlEnum("10")><Description("Packet has been returned To the sender.")> Returned = 10 ' Packet has been returned To the sender.
    <XmlEnum("11")><Description("Packet has been cancelled.")> Cancelled = 11 ' Packet has been cancelled.
    <XmlEnum("12")><Description("Packet has been collected And Is On its way To the depot.")> Collected = 12 ' Packet has been collected and is on its way to the depot.
    <XmlEnum("14")><Description("Customs declaration process.")> Customs = 14 ' Customs declaration process.
    <XmlEnum("15")><Description("Reverse packet has been accepted at our branch.")> ReversePacketArrived = 15 ' Reverse packet has been accepted at our branch.
    <XmlEnum("16")><Description("Packeta Home made unsuccessful delivery attempt Of packet.")> DeliveryAttempt = 16 '	Packeta Home made unsuccessful delivery attempt of packet.
    <XmlEnum("17")><Description("Packeta Home delivery attempt Of packet End In rejected by recipient response.")> RejectedByRecipient = 17 '	Packeta Home delivery attempt of packet end in rejected by recipient response.
    ''' <summary>
    ''' 999 lies outside the listed range and is written as "999".
    ''' </summary>
    <XmlEnum("999")><Description("Unknown packet status.")> Unknown = 999 ' Unknown packet status.
End Enum

#End Region
