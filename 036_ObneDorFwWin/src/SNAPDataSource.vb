''' <summary>
''' One data source of SnapDataSourceDictionary: the Snap data source and its kind (typDS 1 = loaded from the
''' saved definitions and replaced on the next load, 0 = given by the caller).
''' </summary>
Public Class SNAPDataSource
    Public oDataSource As DevExpress.Snap.Core.API.DataSourceInfo
    Public typDS As Integer
End Class
