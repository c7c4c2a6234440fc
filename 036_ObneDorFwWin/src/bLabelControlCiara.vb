' A label that draws a line beside its text. FlatStyle switches between a silver line with dim
' gray text and the default appearance colors. The setter applies the choice at once, and
' OnCreateControl applies it again at run time, so a value set before the control is created still
' takes effect.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraEditors

<System.Drawing.ToolboxBitmap(GetType(LabelControl)), System.ComponentModel.ToolboxItem(True)>
Partial Public Class bLabelControlCiara
    Inherits bLabelControl

    ' ========================================================================
    Private _flatStyle As Boolean = False

    ' ========================================================================
    Public Property FlatStyle As Boolean
        Get
            Return _flatStyle
        End Get
        Set(value As Boolean)
            _flatStyle = value
            SetFlatStyle()
        End Set
    End Property

    ' ========================================================================
    Public Sub New()
        MyBase.New()

        ' The line is shown from construction on; horizontal auto-size lets the label widen with
        ' its text while the line fills the remaining width.
        Me.LineVisible = True

        Me.FontAutoSize = False
        Me.AutoSizeMode = LabelAutoSizeMode.Horizontal
        Me.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImageAlignToText = ImageAlignToText.LeftCenter
    End Sub

    ' ========================================================================
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        ' In design mode the style is applied only through the property setter.
        If Not Base.Systemove.IsDesignMode Then
            SetFlatStyle()
        End If
    End Sub

    ' ========================================================================
    Private Sub SetFlatStyle()
        If _flatStyle Then
            Me.LineColor = System.Drawing.Color.Silver
            Me.ForeColor = System.Drawing.Color.DimGray
            Me.Appearance.Options.UseForeColor = True
        Else
            ' Assigning Nothing gives Color.Empty, which falls back to the inherited colors, and
            ' UseForeColor False stops the appearance from overriding them.
            Me.LineColor = Nothing
            Me.ForeColor = Nothing
            Me.Appearance.Options.UseForeColor = False
        End If
    End Sub
End Class
