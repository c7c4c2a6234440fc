Imports DevExpress.DashboardWin

''' <summary>
''' Reads a dashboard layout file into the dashboard a viewer or designer shows, and writes it back.
''' The dashboard keeps the data sources it was filled with; a layout names them and binds its items to them.
''' </summary>
Public Class DashboardHelper

    Public Sub LoadFromXml(ByVal oViewer As DashboardViewer, ByVal AktualnyXmlSubor As String)
        If oViewer.Dashboard Is Nothing Then oViewer.Dashboard = New DevExpress.DashboardCommon.Dashboard
        ' A layout not yet written leaves the dashboard with its data sources only.
        If Not IO.File.Exists(AktualnyXmlSubor) Then Return
        oViewer.Dashboard.LoadFromXml(AktualnyXmlSubor)
    End Sub

    Public Sub SaveToXml(ByVal oViewer As DashboardViewer, ByVal AktualnyXmlSubor As String)
        If oViewer.Dashboard Is Nothing Then Return
        oViewer.Dashboard.SaveToXml(AktualnyXmlSubor)
        Dim oDesigner = TryCast(oViewer, DashboardDesigner)
        If oDesigner IsNot Nothing Then oDesigner.IsDashboardModified = False
    End Sub

End Class
