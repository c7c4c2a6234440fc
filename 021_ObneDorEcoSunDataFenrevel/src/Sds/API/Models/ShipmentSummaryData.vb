Namespace Sds.API.Models

    ''' <summary>
    ''' These totals are stored, not computed from items. Nothing here keeps them in step with item
    ''' weights or volumes. TotalColli is a Double, not a count.
    ''' </summary>
    Public Class ShipmentSummaryData

        ''' <summary>
        ''' List price amount
        ''' </summary>
        Public Property ListPrice As Double?

        ''' <summary>
        ''' Currency code related to listPrice
        ''' </summary>
        Public Property CurrencyCode As String

        ''' <summary>
        ''' Total weight (kg)
        ''' </summary>
        Public Property TotalWeight As Double?

        ''' <summary>
        ''' Total volume (m3)
        ''' </summary>
        Public Property TotalVolume As Double?

        ''' <summary>
        ''' Total colli
        ''' </summary>
        Public Property TotalColli As Double?

        ''' <summary>
        ''' Total loading meters
        ''' </summary>
        Public Property TotalLoadingMetres As Double?

    End Class

End Namespace
