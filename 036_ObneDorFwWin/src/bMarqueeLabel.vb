' Scrolls text horizontally across a label. A UI-thread timer moves a pixel offset by one on each
' tick and invalidates, and OnPaint draws the text at that offset, centered vertically. Init must
' be called to set the text, starting side, direction, interval and font, and to start the timer.
' When the text has fully left one side, the offset wraps to the opposite edge so it re-enters.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Drawing2D

<System.Drawing.ToolboxBitmap(GetType(Label)), System.ComponentModel.ToolboxItem(True)>
Public Class bMarqueeLabel
    Inherits bLabelControl

    ' ===============================================================
    Private WithEvents animationTimer As New Timer
    Private direction As eMarqueeDirection = eMarqueeDirection.RightToLeft
    ''' <summary>
    ''' The x pixel where the text's left edge is drawn; it may be negative or greater than Width
    ''' while the text is partly outside.
    ''' </summary>
    Private offsetX As Integer

    ' ===============================================================
    Private Enum eMarqueeDirection
        LeftToRight
        RightToLeft
    End Enum

    ' ===============================================================
    Public Property rychlost As Integer
        Get
            Return animationTimer.Interval
        End Get
        Set(value As Integer)
            animationTimer.Interval = value
        End Set
    End Property

    ' ===============================================================
    Public Overrides Property Text As String

    ' ===============================================================
    Public Sub Init(pText As String,
                    Optional pTextStartujeVPravo As Boolean = True,
                    Optional pPosuvatZPravaDoLava As Boolean = True,
                    Optional pRychlostVMiliSek As Integer = 50)

        Text = pText

        ' Starting at Width places the text just past the right edge; 0 places it flush left.
        offsetX = If(pTextStartujeVPravo, Me.Width, 0)

        direction = If(pPosuvatZPravaDoLava,
                       eMarqueeDirection.RightToLeft,
                       eMarqueeDirection.LeftToRight)

        rychlost = pRychlostVMiliSek

        Dim displayAsText As Boolean = False

        Font = New System.Drawing.Font("Segoe UI Symbol", Font.Size)

        StartAnimaciuPosunu()
    End Sub

    ' ===============================================================
    Private Sub StartAnimaciuPosunu()
        animationTimer.Start()
    End Sub

    ' ===============================================================
    Private Sub animationTimer_Tick(sender As Object, e As EventArgs) Handles animationTimer.Tick
        ' Text 80 px wide on a 200 px label wraps at offset -81, since -81 + 80 < 0, and restarts
        ' at 200.
        If direction = eMarqueeDirection.RightToLeft Then
            offsetX -= 1
            If offsetX + CalcTextSize.Width < 0 Then
                offsetX = Me.Width
            End If
        Else
            offsetX += 1
            If offsetX > Me.Width Then
                ' Starting at minus the text width puts the text just left of the edge, so it
                ' slides in rather than appearing at once.
                offsetX = -CalcTextSize.Width
            End If
        End If

        Invalidate()
    End Sub

    ' ===============================================================
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' MyBase.OnPaint is not called, so this DrawString replaces the label's own text painting.
        Dim graphics As Graphics = e.Graphics
        Dim textSize = CalcTextSize()

        Using textBrush As New SolidBrush(ForeColor)
            ' Integer division centers the text: a height of 30 with text 17 high gives y = 6.
            graphics.DrawString(Text, Font, textBrush, offsetX, (Height - textSize.Height) \ 2)
        End Using
    End Sub

    ' ===============================================================
    Private Function CalcTextSize() As Size
        Return TextRenderer.MeasureText(Text, Font)
    End Function

    ' ===============================================================
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The timer is disposed with the control so ticks stop after the control is gone.
        If disposing Then
            animationTimer.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub
End Class
