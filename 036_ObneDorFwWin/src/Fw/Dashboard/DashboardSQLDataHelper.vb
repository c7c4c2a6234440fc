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
    ''' Runs each source's query again into its own table (the rows are replaced, the columns kept), so a
    ''' reload of the dashboard shows the current data. A table that does not carry its query is left as it is.
    ''' </summary>
    Public Sub obnovSqlData(ByVal lAplikaciaData As AplikaciaData)
        For Each oZdroj As DashboardSQLDataSource In Me.ZoznamDataSource.Values
            Dim oTabulka = TryCast(oZdroj.DataSource, prireNexTable)
            If oTabulka Is Nothing OrElse String.IsNullOrEmpty(oTabulka.SqlVyraz) Then Continue For
            ' As the BI overview reads its data: the helper fills the table it is given and keeps no hold of it.
            Dim oRaw As New RawDataHelper(lAplikaciaData, oTabulka.SqlVyraz, oTabulka.TypTabulky, False)
            oRaw.rozsahVsetky = 1
            oRaw.PripravDataTable(oTabulka)
        Next
    End Sub

End Class
