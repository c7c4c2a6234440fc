Namespace Sds.API.Models

    ''' <summary>
    ''' Every numeric field is nullable, so an absent value stays distinct from zero. Units are
    ''' mixed: dimensions are in cm, but volume is in m3. A single 120 x 80 x 100 cm item therefore
    ''' gives 0.96 m3, not 960000. Value and InsuranceValue each carry their own currency code.
    ''' Amounts in different currencies must be converted before they are added. AdrUn is a string,
    ''' so UN numbers keep their leading zeros. Adr alone is an Integer. This class only holds
    ''' values and enforces no ranges, such as TemperatureMin not above TemperatureMax.
    ''' </summary>
    Public Class ShipmentItemData

        ''' <summary>
        ''' Unique key representing SDS shipment item
        ''' </summary>
        Public Property ItemNum As String

        ''' <summary>
        ''' Shipment item type
        ''' </summary>
        Public Property ItemType As String

        ''' <summary>
        ''' FENREVEL rank
        ''' </summary>
        Public Property Rank As Integer?

        ''' <summary>
        ''' Item name
        ''' </summary>
        Public Property Name As String

        ''' <summary>
        ''' Item code
        ''' </summary>
        Public Property Code As String

        ''' <summary>
        ''' Item package type
        ''' </summary>
        Public Property Package As String
        ''' <summary>
        ''' Item package code
        ''' </summary>
        Public Property PackageCode As String

        ''' <summary>
        ''' Item description
        ''' </summary>
        Public Property Description As String

        ''' <summary>
        ''' Total weight in kg
        ''' </summary>
        Public Property Weight As Double?

        ''' <summary>
        ''' Total volume in m3
        ''' </summary>
        Public Property Volume As Double?

        ''' <summary>
        ''' Item length in cm
        ''' </summary>
        Public Property Length As Double?

        ''' <summary>
        ''' Item overall height in cm
        ''' </summary>
        Public Property Height As Double?

        ''' <summary>
        ''' Item width in cm
        ''' </summary>
        Public Property Width As Double?

        ''' <summary>
        ''' Item loading meters
        ''' </summary>
        Public Property LoadingMetres As Double?

        ''' <summary>
        ''' Serial number – might be used to identify items in shipment
        ''' </summary>
        Public Property SerialNumber As String

        ''' <summary>
        ''' Bar code
        ''' </summary>
        Public Property BarCode As String

        ''' <summary>
        ''' Individual value of the item
        ''' </summary>
        Public Property Value As Double?

        ''' <summary>
        ''' Value currency code
        ''' </summary>
        Public Property ValueCur As String

        ''' <summary>
        ''' Temperature mode code (C, H, F, R)
        ''' </summary>
        Public Property TemperatureModeCode As String

        ''' <summary>
        ''' Minimum temperature
        ''' </summary>
        Public Property TemperatureMin As Double?

        ''' <summary>
        ''' Maximum temperature
        ''' </summary>
        Public Property TemperatureMax As Double?

        ''' <summary>
        ''' Individual insurance value of the item
        ''' </summary>
        Public Property InsuranceValue As Double?

        ''' <summary>
        ''' Insurance value currency code
        ''' </summary>
        Public Property InsuranceCur As String

        ''' <summary>
        ''' ADR code
        ''' </summary>
        Public Property Adr As Integer?

        ''' <summary>
        ''' Adr UN
        ''' </summary>
        Public Property AdrUn As String

        ''' <summary>
        ''' ADR class
        ''' </summary>
        Public Property AdrClass As String

        ''' <summary>
        ''' ADR category
        ''' </summary>
        Public Property AdrCategory As String

        ''' <summary>
        ''' ADR group
        ''' </summary>
        Public Property AdrGroup As String

        ''' <summary>
        ''' ADR limit
        ''' </summary>
        Public Property AdrLimit As String

    End Class

End Namespace
