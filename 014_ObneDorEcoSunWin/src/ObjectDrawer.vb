' Builds the small WPF glyphs for a task's image cell: a square canvas filled with the task color,
' plus either a white right-pointing triangle or two white vertical bars. GetTaskImage picks the
' glyph from the running flag, while GetCanvas, GetTriangle and GetLine supply the pieces
' separately so TaskGridRow can redraw the canvas content later. All sizes and offsets come from
' TaskConstants.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Windows.Shapes

Public Class ObjectDrawer
    Public Function GetTaskImage(lTaskColor As System.Windows.Media.Color, lRunning As Boolean) As Canvas
        Dim rCanvas = New Canvas
        rCanvas.Margin = New Thickness(0)
        rCanvas.Width = TaskConstants.CANVAS_SIZE
        rCanvas.Height = TaskConstants.CANVAS_SIZE
        rCanvas.Background = New SolidColorBrush(lTaskColor)

        ' Running draws two bars at left offsets 8 and 16 (LINE_WIDTH and twice it); otherwise a
        ' single triangle.
        If lRunning Then
            rCanvas.Children.Add(Me.GetLine(TaskConstants.LINE_WIDTH))
            rCanvas.Children.Add(Me.GetLine(TaskConstants.LINE_WIDTH * 2))
        Else
            rCanvas.Children.Add(Me.GetTriangle)
        End If

        Return rCanvas
    End Function

    Public Function GetCanvas(lTaskColor As Color) As Canvas
        Dim rCanvas = New Canvas
        rCanvas.Margin = New Thickness(0)
        rCanvas.Width = TaskConstants.CANVAS_SIZE
        rCanvas.Height = TaskConstants.CANVAS_SIZE
        rCanvas.Background = New SolidColorBrush(lTaskColor)

        Return rCanvas
    End Function

    Public Function GetTriangle() As Polygon
        ' Points (0,0), (0,2), (1,1) form a right-pointing triangle; Stretch.Fill scales it to
        ' 14x14 and the 8,8 margin moves it in from the top-left of the 30x30 canvas.
        Dim rPointColl = New Media.PointCollection
        rPointColl.Add(New Point(0, 0))
        rPointColl.Add(New Point(0, 2))
        rPointColl.Add(New Point(1, 1))

        Dim rTriangle = New Polygon()
        rTriangle.Points = rPointColl
        rTriangle.Fill = Brushes.White
        rTriangle.Width = 14
        rTriangle.Height = 14
        rTriangle.Stretch = Stretch.Fill
        rTriangle.StrokeThickness = 0
        rTriangle.Margin = New Thickness(TaskConstants.LINE_WIDTH, TaskConstants.LINE_WIDTH, 0, 0)

        Return rTriangle
    End Function

    Public Function GetLine(lLeftMargin As Integer) As Line
        ' A vertical 5-wide stroke from y 0 to IMAGE_SIZE (14). The caller's margin sets its
        ' horizontal place, and the top margin is LINE_WIDTH (8).
        Dim rLine = New Line()
        rLine.Stroke = Brushes.White
        rLine.StrokeThickness = 5
        rLine.X1 = 0
        rLine.Y1 = 0
        rLine.X2 = 0
        rLine.Y2 = TaskConstants.IMAGE_SIZE
        rLine.Margin = New Thickness(lLeftMargin, TaskConstants.LINE_WIDTH, 0, 0)

        Return rLine
    End Function
End Class
