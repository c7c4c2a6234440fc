<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelChart
    Inherits bPanelData

    'Control overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelChart))
        Me.BChartControl1 = New ObneDor.Fw.Win.bChartControl()
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BChartControl1
        '
        resources.ApplyResources(Me.BChartControl1, "BChartControl1")
        '
        '
        '
        CType(Me.BChartControl1.Legend, DevExpress.XtraCharts.ChartElementNamed).Name = "Default Legend"
        Me.BChartControl1.Name = "BChartControl1"
        Me.BChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        '
        'uPanelChart
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BChartControl1)
        Me.Name = "uPanelChart"
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BChartControl1 As bChartControl

End Class
