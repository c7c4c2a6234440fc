<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogProgress
    Inherits _frmDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogProgress))
		Me.ProgressBarControl = New bProgressBarControl()
        Me.lblNadpis = New bLabelControl()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBarControl
        '
        resources.ApplyResources(Me.ProgressBarControl, "ProgressBarControl")
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.ShowTitle = True
        '
        'lblNadpis
        '
        resources.ApplyResources(Me.lblNadpis, "lblNadpis")
        Me.lblNadpis.Name = "lblNadpis"
        '
        'frmDialogProgress
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblNadpis)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDialogProgress"
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	Public WithEvents ProgressBarControl As bProgressBarControl
    Public WithEvents lblNadpis As bLabelControl
End Class
