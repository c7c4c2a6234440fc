''' <summary>
''' Base of the report and dashboard data-source lists (SnapDataSourceDictionary, DashboardXpoDataHelper):
''' the tables offered to the designer, as stored by DataSourceSerializer and edited in DataSourceList.
''' </summary>
Public Class DataSourceDictionary
    Public oDataSourceItem As DataSourceItem()
End Class
