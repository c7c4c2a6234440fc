Imports DevExpress.DashboardCommon

''' <summary>
''' One SQL (BI) data source of a dashboard: its rows and the table they come from.
''' </summary>
Public Class DashboardSQLDataSource
    Public Property Nazov As String
    Public Property Tabulka As String
    Public Property DataSource As Object
End Class

''' <summary>
''' The SQL (BI) data sources of a dashboard, keyed by the name the dashboard layout uses. The dashboard gets
''' a data source of each name; its rows are handed over when the dashboard asks for them (DataLoading).
''' </summary>
Public Class DashboardSQLDataHelper

    Public ZoznamDataSource As New Dictionary(Of String, DashboardSQLDataSource)

    Public Sub NaplnControl(ByVal Dashboard1 As Dashboard)
        Dashboard1.DataSources.Clear()
        For Each kvp As KeyValuePair(Of String, DashboardSQLDataSource) In Me.ZoznamDataSource
            Dashboard1.DataSources.Add(New DashboardObjectDataSource(kvp.Key))
        Next
    End Sub

    ''' <summary>
    ''' Reads each source's table again, so a reload of the dashboard shows the current rows.
    ''' </summary>
    Public Sub obnovSqlData(ByVal lAplikaciaData As AplikaciaData)
        For Each oZdroj As DashboardSQLDataSource In Me.ZoznamDataSource.Values
            If String.IsNullOrEmpty(oZdroj.Tabulka) Then Continue For
            Using oRaw As New RawDataHelper(lAplikaciaData, oZdroj.Tabulka, String.Empty)
                oRaw.PripravDataTable()
                If oRaw.oDataTable IsNot Nothing Then oZdroj.DataSource = oRaw.oDataTable.Copy()
            End Using
        Next
    End Sub

End Class
