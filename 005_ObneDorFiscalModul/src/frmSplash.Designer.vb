<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
   Inherits System.Windows.Forms.Form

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
      Me.lblOznam = New System.Windows.Forms.Label
      Me.SuspendLayout()
      '
      'lblOznam
      '
      Me.lblOznam.Location = New System.Drawing.Point(12, 9)
      Me.lblOznam.Name = "lblOznam"
      Me.lblOznam.Size = New System.Drawing.Size(324, 13)
      Me.lblOznam.TabIndex = 0
      Me.lblOznam.Text = "Štart..."
      '
      'frmSplash
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(348, 30)
      Me.ControlBox = False
      Me.Controls.Add(Me.lblOznam)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
      Me.Name = "frmSplash"
      Me.ShowIcon = False
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Elcom EFox Comm"
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents lblOznam As System.Windows.Forms.Label
End Class
