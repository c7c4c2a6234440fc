' Builds and restyles the three WPF cells of one task row: an image cell, a name cell and a time
' cell. The cells are exposed as properties for a caller to place. Clicking the image canvas
' raises OnImageClick with the row itself, and the owner decides whether to call SetRowAsActive or
' SetRowAsInactive. Active rows grow from 30 to 40 units. In that state the name panel gets a
' description box as a second child and the time turns red. SetTime refreshes the time label from
' TaskInfoItem.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media

''' <summary>
''' Sizes are WPF device-independent units. Colors are hex strings parsed by ColorConverter each
''' time a brush is made.
''' </summary>
Friend Class TaskConstants
    Public Const SELECTED_ROW_HEIGHT As Integer = 40
    Public Const NORMAL_ROW_HEIGHT As Integer = 30
    Public Const CANVAS_SIZE As Integer = 30
    Public Const IMAGE_SIZE As Integer = 14
    Public Const LINE_WIDTH As Integer = 8

    Public Const SELECTED_ROW_COLOR As String = "#D2E4C8"
    Public Const NORMAL_ROW_COLOR As String = "#FFFFFF"
    Public Const DARKER_ROW_COLOR As String = "#F4F4F4"
    Public Const FONT_COLOR As String = "#1E1E1E"
End Class

Friend Class TaskGridRow
    Private _drawer As ObjectDrawer
    Private _taskInfo As TaskInfoItem
    ''' <summary>
    ''' Remembers the last stripe choice so SetRowAsInactive can restore it after the selected color
    ''' has overwritten the background.
    ''' </summary>
    Private _useDarkerColor As Boolean

    Public ReadOnly Property TaskImageBorder As Border
        Get
            Return _taskImageBorder
        End Get
    End Property
    Private _taskImageBorder As Border

    Public ReadOnly Property TaskNameWPanel As WrapPanel
        Get
            Return _taskNameWPanel
        End Get
    End Property
    Private _taskNameWPanel As WrapPanel

    Public ReadOnly Property TaskTimeBorder As Border
        Get
            Return _taskTimeBorder
        End Get
    End Property
    Private _taskTimeBorder As Border

    Public ReadOnly Property TaskInfo As TaskInfoItem
        Get
            Return _taskInfo
        End Get
    End Property

    Public Delegate Sub ImageClickHandler(sender As TaskGridRow)
    Public Event OnImageClick As ImageClickHandler

    ''' <summary>
    ''' Each read builds a new brush.
    ''' </summary>
    Private ReadOnly Property SelectedColor As Media.Brush
        Get
            Return New SolidColorBrush(ColorConverter.ConvertFromString(TaskConstants.SELECTED_ROW_COLOR))
        End Get
    End Property

    ''' <summary>
    ''' The name label is wrapped in a Border and then a WrapPanel, so the active state can append a
    ''' description box beside it. The image cell's border takes the task color, so it is never
    ''' striped.
    ''' </summary>
    Public Sub New(lTaskInfoItem As TaskInfoItem)
        _taskInfo = lTaskInfoItem

        _drawer = New ObjectDrawer

        _taskImageBorder = GetContentBorder(GetTaskImage(), New SolidColorBrush(_taskInfo.TaskColor))
        _taskNameWPanel = GetContentWP(GetContentBorder(GetLabel(_taskInfo.TaskName, 11, FontWeights.Bold)))
        _taskTimeBorder = GetContentBorder(GetTaskTimeLabel(_taskInfo.TaskTime))
    End Sub

    ''' <summary>
    ''' Always starts with the triangle, whatever the item's running flag says. Removing before
    ''' adding keeps the click handler attached only once.
    ''' </summary>
    Private Function GetTaskImage() As Canvas
        Dim rCanvas = _drawer.GetCanvas(_taskInfo.TaskColor)

        rCanvas.Children.Add(_drawer.GetTriangle)

        RemoveHandler rCanvas.MouseLeftButtonUp, (AddressOf TaskImage_MouseLeftButtonUp)
        AddHandler rCanvas.MouseLeftButtonUp, (AddressOf TaskImage_MouseLeftButtonUp)

        Return rCanvas
    End Function

    Private Function GetContentBorder(lElement As UIElement) As Border
        Return GetContentBorder(lElement, Brushes.Transparent)
    End Function
    Private Function GetContentBorder(lElement As UIElement, lBackgroundColor As Media.Brush) As Border
        Dim rTaskImageBorder As New Border()
        rTaskImageBorder.Background = lBackgroundColor
        rTaskImageBorder.Height = TaskConstants.NORMAL_ROW_HEIGHT

        rTaskImageBorder.Child = lElement

        Return rTaskImageBorder
    End Function

    ''' <summary>
    ''' The panel copies the background of its first child, so the element passed in must be a
    ''' Border or the cast throws. Here that background is Transparent.
    ''' </summary>
    Private Function GetContentWP(lElement As UIElement) As WrapPanel
        Dim rWPanel = New WrapPanel()
        rWPanel.Height = TaskConstants.NORMAL_ROW_HEIGHT
        rWPanel.Children.Add(lElement)
        rWPanel.Background = CType(rWPanel.Children(0), Border).Background

        Return rWPanel
    End Function

    Private Function GetTaskTimeLabel(lTaskTime As String) As Label
        Return GetLabel(lTaskTime, 12, FontWeights.Normal)
    End Function

    Private Function GetLabel(lText As String, lSize As Integer, lFontWeight As FontWeight) As Label
        Dim rLabel As New Label()

        SetLabelStyle(rLabel)
        rLabel.FontSize = lSize
        rLabel.FontWeight = lFontWeight
        rLabel.Content = lText

        Return rLabel
    End Function

    ''' <summary>
    ''' The running time is shown DemiBold and red.
    ''' </summary>
    Private Function GetTaskTimeActiveLabel(lTaskTime As String) As Label
        Dim rLabel = GetTaskTimeLabel(lTaskTime)

        rLabel.FontWeight = FontWeights.DemiBold
        rLabel.Foreground = Brushes.Red

        Return rLabel
    End Function

    ''' <summary>
    ''' A single-line, 145-wide box that sits after the name border in the wrap panel.
    ''' </summary>
    Private Function GettaskDescription(lTaskDesc As String) As TextBox

        Dim rtaskDescription = New TextBox

        rtaskDescription.MaxLines = 1
        rtaskDescription.HorizontalAlignment = HorizontalAlignment.Left
        rtaskDescription.Margin = New Thickness(5, 2, 0, 0)
        rtaskDescription.Text = lTaskDesc
        rtaskDescription.Width = 145

        Return rtaskDescription

    End Function
    Private Sub TaskImage_MouseLeftButtonUp(sender As Object, e As MouseButtonEventArgs)
        RaiseEvent OnImageClick(Me)
    End Sub

    ''' <summary>
    ''' Only the name and time cells are recolored; the image cell keeps the task color.
    ''' </summary>
    Public Sub ChangeRowBackground(lUseDarkerColor As Boolean)
        _taskNameWPanel.Background = GetBackgroundColor(lUseDarkerColor)
        TaskTimeBorder.Background = GetBackgroundColor(lUseDarkerColor)

        _useDarkerColor = lUseDarkerColor
    End Sub

    ''' <summary>
    ''' The running flag is set first because SetTaskImage reads it to choose the bar glyph. The
    ''' name border shrinks to 17 and is top-aligned so the description box fits beneath it within
    ''' the 40-high panel.
    ''' </summary>
    Public Sub SetRowAsActive()
        _taskInfo.TaskIsRunning = True

        Dim rTaskNameContentBorder = CType(_taskNameWPanel.Children(0), Border)
        Dim rTaskLabel = CType(rTaskNameContentBorder.Child, Label)

        _taskImageBorder.Height = 40
        _taskNameWPanel.Height = 40
        _taskTimeBorder.Height = 40

        rTaskNameContentBorder.Height = 17
        rTaskNameContentBorder.VerticalAlignment = VerticalAlignment.Top

        _taskNameWPanel.Children.Add(GettaskDescription("Set task description"))

        _taskNameWPanel.Background = SelectedColor
        _taskNameWPanel.Background = SelectedColor
        _taskTimeBorder.Background = SelectedColor

        ' A new red label replaces the time label, so SetTime keeps working because the child is
        ' still a Label.
        _taskTimeBorder.Child = GetTaskTimeActiveLabel(_taskInfo.TaskTime)

        SetTaskImage(_taskInfo)
    End Sub

    ''' <summary>
    ''' Call this only on a row made active by SetRowAsActive. RemoveAt(1) expects the description
    ''' box at index 1 and throws if the panel holds only the name border. Any typed description is
    ''' discarded.
    ''' </summary>
    Public Sub SetRowAsInactive()

        _taskInfo.TaskIsRunning = False

        Dim rTaskNameContentBorder = CType(_taskNameWPanel.Children(0), Border)
        Dim rTaskLabel = CType(rTaskNameContentBorder.Child, Label)

        _taskImageBorder.Height = 30

        rTaskNameContentBorder.Height = 30
        rTaskNameContentBorder.VerticalAlignment = VerticalAlignment.Stretch

        _taskNameWPanel.Height = 30
        _taskNameWPanel.Children.RemoveAt(1)

        _taskTimeBorder.Height = 30
        _taskTimeBorder.Child = GetTaskTimeLabel(_taskInfo.TaskTime)

        ' Restores the stripe that was in force before activation.
        ChangeRowBackground(_useDarkerColor)

        SetTaskImage(_taskInfo)
    End Sub

    ''' <summary>
    ''' Advances the item's time by one second and shows the returned string.
    ''' </summary>
    Public Sub SetTime()
        CType(_taskTimeBorder.Child, Label).Content = _taskInfo.AddSecondToTime()
    End Sub

    Private Sub SetLabelStyle(lLabel As Label)
        lLabel.HorizontalAlignment = HorizontalAlignment.Left
        lLabel.VerticalAlignment = VerticalAlignment.Center
        lLabel.Padding = New Thickness(5, 0, 0, 0)
        lLabel.FontFamily = New FontFamily("Arial")
        lLabel.Foreground = New SolidColorBrush(ColorConverter.ConvertFromString(TaskConstants.FONT_COLOR))
    End Sub

    ''' <summary>
    ''' The canvas is cleared, then redrawn: bars at offsets 11 and 19 when running, otherwise a
    ''' triangle.
    ''' </summary>
    Private Sub SetTaskImage(lTaskInfo As TaskInfoItem)
        Dim rTaskCanvas = CType(_taskImageBorder.Child, Canvas)

        If lTaskInfo.TaskIsRunning Then
            rTaskCanvas.Children.Clear()
            rTaskCanvas.Children.Add(_drawer.GetLine(11))
            rTaskCanvas.Children.Add(_drawer.GetLine(19))
        Else
            rTaskCanvas.Children.Clear()
            rTaskCanvas.Children.Add(_drawer.GetTriangle)
        End If
    End Sub

    ''' <summary>
    ''' True maps to NORMAL_ROW_COLOR (#FFFFFF) and False to DARKER_ROW_COLOR (#F4F4F4).
    ''' </summary>
    Private Function GetBackgroundColor(lDarker As Boolean) As Media.Brush
        If lDarker Then
            Return New SolidColorBrush(ColorConverter.ConvertFromString(TaskConstants.NORMAL_ROW_COLOR))
        Else
            Return New SolidColorBrush(ColorConverter.ConvertFromString(TaskConstants.DARKER_ROW_COLOR))
        End If
    End Function

End Class
