' Loads one series into the chart, finds its highest and lowest points by first value, attaches
' Max and Min text annotations to them and fits the Y axis to that range. InitChart drives the
' whole path: it scans the points, calls AddAnnotation, then runs the four Update methods. Those
' methods restyle every annotation in AnnotationRepository, so they must run after the annotations
' exist, and UpdatePosition tells Max from Min only by the Name that AddAnnotation gives.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraCharts

''' <summary>
''' Zdroj https://documentation.devexpress.com/CoreLibraries/15926/Visualization-of-Data-XtraCharts/Series-and-Annotations
''' </summary>

<ToolboxBitmap(GetType(DevExpress.XtraCharts.ChartControl))> _
<ToolboxItem(True)> _
Public Class bChartControl
    Inherits DevExpress.XtraCharts.ChartControl

    ''' <summary>
    ''' Holds the extreme points found by the last InitChart; both stay Nothing when the series has
    ''' no points.
    ''' </summary>
    Public maxPoint As SeriesPoint = Nothing
    Public minPoint As SeriesPoint = Nothing

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub InitChart(series1 As Series)
        Series.AddRange(New Series() {series1})
        CType(Diagram, XYDiagram).AxisY.WholeRange.Auto = True
        maxPoint = Nothing
        minPoint = Nothing

        ' Series(0) is series1 only if the chart held no series before this call.
        For Each p As SeriesPoint In Series(0).Points
            Dim val As Double = p.Values(0)
            ' Comparisons are strict, so ties keep the earliest point: for values 3, 7, 7, 1 the
            ' max is the first 7 and the min is 1.
            If maxPoint Is Nothing OrElse val > maxPoint.Values(0) Then
                maxPoint = p
            End If
            If minPoint Is Nothing OrElse val < minPoint.Values(0) Then
                minPoint = p
            End If
        Next p

        Dim chartDiagram As XYDiagram = CType(Diagram, XYDiagram)
        If minPoint IsNot Nothing And maxPoint IsNot Nothing Then
            AddAnnotation(maxPoint, True)
            AddAnnotation(minPoint, False)
            ' The axis spans exactly min to max, so both extremes sit on its edges.
            chartDiagram.AxisY.WholeRange.SetMinMaxValues(minPoint.Values(0), maxPoint.Values(0))
        End If

        UpdatePosition()
        UpdateAngle()
        UpdateConnector()
        UpdateShape()
    End Sub

    Public Sub AddAnnotation(point As SeriesPoint, isMaximum As Boolean)
        Dim annotation As TextAnnotation = point.Annotations.AddTextAnnotation()
        If isMaximum Then
            annotation.Name = "Max"
            annotation.Text = "<b><size=+2>Max</size></b>."
        Else
            annotation.Name = "Min"
            annotation.Text = "<b><size=+2>Min</size></b>"
        End If
    End Sub

    Public Sub UpdatePosition()
        For Each annotation As Annotation In AnnotationRepository
            ' Annotations that lack a relative position or a series point anchor are skipped; Max
            ' gets connector length 20 and every other name, Min included, gets 30.
            Dim relativePosition As RelativePosition = TryCast(annotation.ShapePosition, RelativePosition)
            Dim seriesPointAnchorPoint As SeriesPointAnchorPoint = TryCast(annotation.AnchorPoint, SeriesPointAnchorPoint)
            If relativePosition IsNot Nothing AndAlso seriesPointAnchorPoint IsNot Nothing Then
                If annotation.Name = "Max" Then
                    relativePosition.ConnectorLength = 20
                Else
                    relativePosition.ConnectorLength = 30
                End If
            End If
        Next annotation
    End Sub

    Public Sub UpdateAngle()
        For Each annotation As Annotation In AnnotationRepository
            annotation.Angle = 0
        Next annotation
    End Sub

    Public Sub UpdateConnector()
        For Each annotation As Annotation In AnnotationRepository
            annotation.ConnectorStyle = AnnotationConnectorStyle.Cone2
        Next annotation
    End Sub

    Public Sub UpdateShape()
        For Each annotation As Annotation In AnnotationRepository
            annotation.ShapeKind = ShapeKind.RoundRectangle
        Next annotation
    End Sub
End Class
