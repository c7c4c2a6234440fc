<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucBarControlLowLevelKeyboard
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim QRCodeGenerator2 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.BarCode = New DevExpress.XtraEditors.BarCodeControl()
        Me.Label = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'BarCode
        '
        Me.BarCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarCode.AutoModule = True
        Me.BarCode.HorizontalAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BarCode.Location = New System.Drawing.Point(12, 10)
        Me.BarCode.Name = "BarCode"
        Me.BarCode.ShowText = False
        Me.BarCode.ShowToolTips = False
        Me.BarCode.Size = New System.Drawing.Size(111, 100)
        QRCodeGenerator2.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QRCodeGenerator2.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1
        Me.BarCode.Symbology = QRCodeGenerator2
        Me.BarCode.TabIndex = 0
        Me.BarCode.TabStop = False
        Me.BarCode.Text = "---"
        Me.BarCode.VerticalAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'Label
        '
        Me.Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label.Appearance.Options.UseTextOptions = True
        Me.Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label.Location = New System.Drawing.Point(3, 116)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(129, 13)
        Me.Label.TabIndex = 1
        Me.Label.Text = "---"
        '
        'ucBarControlLowLevelKeyboard
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.BarCode)
        Me.Name = "ucBarControlLowLevelKeyboard"
        Me.Size = New System.Drawing.Size(135, 135)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarCode As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents Label As DevExpress.XtraEditors.LabelControl

End Class
