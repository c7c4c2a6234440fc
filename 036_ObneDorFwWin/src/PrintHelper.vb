' Combines a list of XtraReports into one Link-based document. The constructor sizes the paper and
' margins from the reports and hooks the link's detail-area event. When the link builds its
' document, the handler generates each report, then draws one panel per report for every page
' index. Each panel holds either that report's page bricks or a red dashed placeholder when the
' report has no such page. CreateDocument and ShowPreview only forward to the link, so the handler
' runs whenever the link builds its document.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Drawing.Printing
Imports DevExpress.Drawing

Public Class PrintHelper

    Private reports As List(Of XtraReport)

    Private link As DevExpress.XtraPrinting.Link

    ''' <summary>
    ''' The list must be non-empty, since First and Last throw on an empty sequence. The custom size
    ''' is the widest page width by the sum of all page heights, e.g. pages 210x297 and 200x150 give
    ''' 210x447. The margins take left, right and top from the first report and bottom from the
    ''' last.
    ''' </summary>
    Public Sub New(ByVal reports As List(Of XtraReport))
        Me.reports = reports
        link = New DevExpress.XtraPrinting.Link(New DevExpress.XtraPrinting.PrintingSystem)

        Dim totalHeight = 0
        Dim maxWidth = 0
        For Each report In reports
            totalHeight += report.PageHeight
            maxWidth = Math.Max(maxWidth, report.PageWidth)
        Next
        link.PaperKind = DXPaperKind.A4
        link.CustomPaperSize = New Size(maxWidth, totalHeight)
        link.Margins = New Margins(CInt(reports.First.Margins.Left), CInt(reports.First.Margins.Right), CInt(reports.First.Margins.Top),
                                   CInt(reports.Last.Margins.Bottom))
        AddHandler link.CreateDetailArea, AddressOf link_CreateDetailArea
    End Sub

    Public Sub CreateDocument()
        link.CreateDocument()
    End Sub

    Public Sub ShowPreview()
        link.ShowPreview()
    End Sub

    Private Sub link_CreateDetailArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Each report is regenerated here, and the loop bound is the sum of all reports' page
        ' counts rather than the largest count: reports with 2 and 3 pages give indices 0 to 4, so
        ' both get placeholders for the later indices.
        Dim documentPageCount = 0
        For Each report In reports
            report.CreateDocument()
            documentPageCount += report.Pages.Count
        Next

        Dim pageSize As Drawing.SizeF = e.Graph.ClientPageSize
        ' Each panel's height is the client page height divided by the report count; with a single
        ' report the height is 0.
        Dim heightColumn = If(reports IsNot Nothing AndAlso reports.Count > 1, pageSize.Height / reports.Count, 0)

        ' Output document pages vertically one by one.
        For pageNum As Integer = 0 To documentPageCount - 1
            For i As Integer = 0 To reports.Count - 1
                ' Create a panel to print one page of the current report.
                Dim panel As New PanelBrick
                panel.Size = New SizeF(e.Graph.ClientPageSize.Width, heightColumn)
                panel.BorderWidth = 0
                ' A report with fewer pages than pageNum+1 gets a placeholder of one horizontal
                ' and one vertical red dashed line spanning the panel instead of content.
                If reports(i).Pages.Count < pageNum + 1 Then
                    With panel.Bricks
                        .Add(New LineBrick With {.Rect = panel.Rect, .LineDirection = DevExpress.XtraReports.UI.LineDirection.Horizontal,
                                                 .ForeColor = Drawing.Color.Red, .LineStyle = DXDashStyle.Dash, .BorderWidth = 0})
                        .Add(New LineBrick With {.Rect = panel.Rect, .LineDirection = DevExpress.XtraReports.UI.LineDirection.Vertical,
                                                 .ForeColor = Drawing.Color.Red, .BackColor = Drawing.Color.Transparent, .LineStyle = DXDashStyle.Dash, .BorderWidth = 1, .BorderColor = Drawing.Color.Red, .BorderDashStyle = BorderDashStyle.Dash, .BorderStyle = BrickBorderStyle.Center})
                    End With

                Else
                    ' Page content is reached by casting the page to PSPage and adding its bricks
                    ' to the panel.
                    For Each brick As Brick In DirectCast(reports(i).Pages(pageNum), Native.PSPage).Bricks
                        panel.Bricks.Add(brick)
                    Next
                End If
                ' The modifier ends as MarginalHeader, so the panel is drawn into that area of the
                ' link's graph.
                e.Graph.Modifier = BrickModifier.None
                e.Graph.Modifier = BrickModifier.MarginalHeader
                ' Add the created panel to a bricks collection calling the DrawBrick method.
                e.Graph.DrawBrick(panel)
            Next i
        Next pageNum
    End Sub
End Class
