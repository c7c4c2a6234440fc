' Data shapes for deserializing article and price-list JSON. ArticleAndPriceListModel extends an
' article with its price periods, and ApiResponse wraps any payload with a success flag and
' message.
Imports ObneDor.EcoSun.Data
Namespace Global.SelvaVan
Public Class ArticleModel
    Public Property Code As String
    Public Property Name As String
    Public Property UnitCode As String
    Public Property EAN As String
    Public Property CsCode As String
    Public Property SupplierItemNumber As String
    Public Property EntryPrice As Double
    ''' <summary>
    ''' Nullable, so a missing or null weight or volume stays distinct from zero.
    ''' </summary>
    Public Property GrossWeight As Double?
    Public Property PackingVolume As Double?
End Class

Public Class PriceModel
    Public Property ValidFrom As DateTime
    Public Property ValidTo As DateTime
    Public Property Price As Double
End Class
Public Class ArticleAndPriceListModel
    Inherits ArticleModel

    Public Property Pricelist As PriceModel()
End Class

Public Class ApiResponse(Of T)
    Public Property Success As Boolean
    Public Property Message As String
    Public Property Data As T
    ''' <summary>
    ''' Both checks are required: a successful reply with a null payload still reports no data.
    ''' </summary>
    Public ReadOnly Property HaveData As Boolean
        Get
            Return Success AndAlso Data IsNot Nothing
        End Get
    End Property
End Class
End Namespace
