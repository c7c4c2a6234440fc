Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRocna
    Inherits bXtraFormParam

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FormRocna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 358)
        Me.Name = "FormRocna"
        Me.Text = "FormRocna"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pBSimpleButtonZrus As bSimpleButton
    Public WithEvents pBSimpleButtonOK As bSimpleButton
    Public WithEvents pBMemoEditImport As bMemoEdit
    Public WithEvents pBSimpleButton4 As bSimpleButton
    Public WithEvents pBCheckEditClose As bCheckEdit
    Public WithEvents pBLabelControl1 As bLabelControl

End Class
