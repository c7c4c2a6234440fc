Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    ''' <summary>
    ''' XmlSerializer maps the XmlEnum text, not the member name. Incoming XML must carry exactly
    ''' these digit strings, and a code with no matching XmlEnum fails deserialization.
    ''' </summary>
    Public Enum StatusCodeType

        ''' <summary>
        ''' We have received the packet data. Freshly created packet.
        ''' </summary>
        <XmlEnum("1")>
        <Description("We have received the packet data. Freshly created packet.")>
        ReceivedData = 1

        ''' <summary>
        ''' Packet has been accepted at our branch.
        ''' </summary>
        <XmlEnum("2")>
        <Description("Packet has been accepted at our branch.")>
        Arrived = 2

        ''' <summary>
        ''' (4) Packet is waiting to be dispatched from branch <branchId> to branch <destinationBranchId>.
        ''' </summary>
        <XmlEnum("3")>
        <Description("Packet Is waiting To be dispatched from branch branchId To branch destinationBranchId.")>
        PreparedForDeparture = 3

        ''' <summary>
        ''' (5) Packet is on the way from branch <branchId> to branch <destinationBranchId>.
        ''' </summary>
        <XmlEnum("4")>
        <Description("Packet Is On the way from branch branchId To branch destinationBranchId.")>
        Departed = 4

        ''' <summary>
        ''' (6) Packet has been delivered to its destination (<branchId>), the customer has been informed via SMS.
        ''' </summary>
        <XmlEnum("5")>
        <Description("Packet has been delivered To its destination (branchId), the customer has been informed via SMS.")>
        ReadyForPickup = 5

        ''' <summary>
        ''' (7) Packet has been handed over to an external carrier for delivery. It can be traced via carrier's tracking application under externalTrackingCode.
        ''' </summary>
        <XmlEnum("6")>
        <Description("Packet has been handed over To an external carrier For delivery. It can be traced via carrier's tracking application under externalTrackingCode.")>
        HandedToCarrier = 6

        ''' <summary>
        ''' (8) Packet was picked up by the customer at the branch <branchId>.
        ''' </summary>
        <XmlEnum("7")>
        <Description("Packet was picked up by the customer at the branch branchId.")>
        Delivered = 7

        ''' <summary>
        ''' (19,31,55) Packet is on the way back to the sender.
        ''' </summary>
        <XmlEnum("9")>
        <Description("Packet Is On the way back To the sender.")>
        PostedBack = 9

        ''' <summary>
        ''' (20,32) Packet has been returned to the sender.
        ''' </summary>
        <XmlEnum("10")>
        <Description("Packet has been returned To the sender.")>
        Returned = 10

        ''' <summary>
        ''' (21,33,56) Packet has been cancelled.
        ''' </summary>
        <XmlEnum("11")>
        <Description("Packet has been cancelled.")>
        Cancelled = 11

        ''' <summary>
        ''' (103,104,217) Packet has been collected and is on its way to the depot <branchId>.
        ''' </summary>
        <XmlEnum("12")>
        <Description("Packet has been collected And Is On its way To the depot branchId.")>
        Collected = 12

        ''' <summary>
        ''' (207) Customs declaration process.
        ''' </summary>
        <XmlEnum("14")>
        <Description("Customs declaration process.")>
        Customs = 14

        ''' <summary>
        ''' (119) Reverse packet has been accepted at our branch.
        ''' </summary>
        <XmlEnum("15")>
        <Description("Reverse packet has been accepted at our branch.")>
        ReversePacketArrived = 15

        ''' <summary>
        ''' (135,137,144) Packeta Home made unsuccessful delivery attempt of packet.
        ''' </summary>
        <XmlEnum("16")>
        <Description("Packeta Home made unsuccessful delivery attempt Of packet.")>
        DeliveryAttempt = 16

        ''' <summary>
        ''' (136,160) Packeta Home delivery attempt of packet ends in rejected by recipient response.
        ''' </summary>
        <XmlEnum("17")>
        <Description("Packeta Home delivery attempt Of packet End In rejected by recipient response.")>
        RejectedByRecipient = 17

        ''' <summary>
        ''' Unknown status.
        ''' </summary>
        <XmlEnum("999")>
        <Description("Unknown packet status.")>
        Unknown = 999
    End Enum
End Namespace
