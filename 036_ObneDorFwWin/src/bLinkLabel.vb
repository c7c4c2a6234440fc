' Link label that, once the control is created, switches to a transparent background, middle-left
' text, two pixels of bottom padding and no tab stop.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel

<ToolboxBitmap(GetType(LinkLabel))> _
<ToolboxItem(True)> _
Public Class bLinkLabel
    Inherits LinkLabel

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        Me.BackColor = System.Drawing.Color.Transparent

        Me.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        TabStop = False

    End Sub


End Class
