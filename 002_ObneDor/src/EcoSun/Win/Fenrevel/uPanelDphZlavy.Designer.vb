Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelDphZlavy
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.PanelVycislenieDPH = New ObneDor.EcoSun.Win.Fenrevel.uPanelVycislenieDPH()
        Me.PanelZlavyCelkomP = New ObneDor.EcoSun.Win.Fenrevel.uPanelZlavyCelkomP()
        Me.PanelZlavy = New ObneDor.EcoSun.Win.Fenrevel.uPanelZlavy()
        Me.SuspendLayout()
        '
        'PanelVycislenieDPH
        '
        Me.PanelVycislenieDPH.AutoSize = True
        Me.PanelVycislenieDPH.Location = New System.Drawing.Point(4, 4)
        Me.PanelVycislenieDPH.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelVycislenieDPH.Name = "PanelVycislenieDPH"
        Me.PanelVycislenieDPH.ParentPanel = Nothing
        Me.PanelVycislenieDPH.Size = New System.Drawing.Size(455, 187)
        Me.PanelVycislenieDPH.TabIndex = 0
        '
        'PanelZlavyCelkomP
        '
        Me.PanelZlavyCelkomP.AutoSize = True
        Me.PanelZlavyCelkomP.Location = New System.Drawing.Point(749, 4)
        Me.PanelZlavyCelkomP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelZlavyCelkomP.Name = "PanelZlavyCelkomP"
        Me.PanelZlavyCelkomP.ParentPanel = Nothing
        Me.PanelZlavyCelkomP.Size = New System.Drawing.Size(222, 187)
        Me.PanelZlavyCelkomP.TabIndex = 1
        '
        'PanelZlavy
        '
        Me.PanelZlavy.AutoSize = True
        Me.PanelZlavy.Location = New System.Drawing.Point(466, 4)
        Me.PanelZlavy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelZlavy.Name = "PanelZlavy"
        Me.PanelZlavy.ParentPanel = Nothing
        Me.PanelZlavy.Size = New System.Drawing.Size(277, 187)
        Me.PanelZlavy.TabIndex = 2
        '
        'uPanelDphZlavy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.PanelZlavy)
        Me.Controls.Add(Me.PanelZlavyCelkomP)
        Me.Controls.Add(Me.PanelVycislenieDPH)
        Me.Name = "uPanelDphZlavy"
        Me.Size = New System.Drawing.Size(974, 196)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelVycislenieDPH As uPanelVycislenieDPH
    Friend WithEvents PanelZlavyCelkomP As uPanelZlavyCelkomP
    Friend WithEvents PanelZlavy As uPanelZlavy
End Class
End Namespace
