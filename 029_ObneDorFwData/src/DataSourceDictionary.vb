''' <summary>
''' Base of the data source dictionaries of the Snap and dashboard editors (SnapDataSourceDictionary,
''' DashboardXpoDataHelper): the saved data source definitions that DataSourceList edits and DataSourceSerializer
''' reads and writes.
''' </summary>
Public Class DataSourceDictionary
    Public oDataSourceItem As DataSourceItem()
End Class
