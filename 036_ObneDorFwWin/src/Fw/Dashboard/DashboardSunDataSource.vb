Imports DevExpress.DashboardCommon

''' <summary>
''' One object (XPO) data source of a dashboard. typDS 1 marks a source built from the saved definitions,
''' which a reload of the definitions replaces; other sources stay.
''' </summary>
Public Class DashboardSunDataSource
    Public Property DataSource As DashboardObjectDataSource
    Public Property typDS As Integer
End Class
