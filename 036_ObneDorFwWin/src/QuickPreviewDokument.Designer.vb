<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickPreviewDokument
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QuickPreviewDokument))
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.SuspendLayout()
        '
        'UPanelPdf1
        '
        resources.ApplyResources(Me.UPanelPdf1, "UPanelPdf1")
        Me.UPanelPdf1.jePrezeraciMod = False
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.PanelGridPrilohy = Nothing
        '
        'QuickPreviewDokument
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UPanelPdf1)
        Me.Name = "QuickPreviewDokument"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelPdf1 As ObneDor.Fw.Win.uPanelPdf
End Class
