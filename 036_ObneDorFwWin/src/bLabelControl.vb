' Label that, when FontAutoSize is on, picks its font size from its own width and height whenever
' it is resized and has text.
Imports System.ComponentModel

<ToolboxBitmap(GetType(DevExpress.XtraEditors.LabelControl)), ToolboxItem(True)> Public Class bLabelControl
    Inherits DevExpress.XtraEditors.LabelControl
    Public Property FontAutoSize As Boolean
    Public Sub New()
        FontAutoSize = False
    End Sub
    Public Sub ZmenNaMaximalnyFontPodlaVelkosti()
        Dim velkostText As SizeF
        Dim newFont As Font = Nothing
        Dim fontVel As Single = 5
        If Me.IsDisposed Then Exit Sub

        ' Sizes grow by 10% from 5 (5.5, 6.05, 6.655, ...), and the first size whose measured text
        ' exceeds the width or height is applied.
        Do
            fontVel *= 1.1F
            ' Each rejected trial font is disposed before the next one is created.
            If newFont IsNot Nothing Then newFont.Dispose()

            newFont = New Font(Me.Appearance.Font.FontFamily, fontVel)
            velkostText = Me.CreateGraphics.MeasureString(Me.Text, newFont)
            If velkostText.Width > Me.Width Or velkostText.Height > Me.Height Then
                Me.Appearance.Font = newFont
                Exit Do
            End If
        Loop
    End Sub
    Private Sub bLabelControl_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If FontAutoSize AndAlso String.IsNullOrEmpty(Me.Text) = False Then
            ZmenNaMaximalnyFontPodlaVelkosti()
        End If
    End Sub
End Class
