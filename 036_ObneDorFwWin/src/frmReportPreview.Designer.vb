<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportPreview))
        Me.UPanelRpx = New ObneDor.Fw.Win.uPanelRpx()
        Me.SuspendLayout()
        '
        'UPanelRpx
        '
        resources.ApplyResources(Me.UPanelRpx, "UPanelRpx")
        Me.UPanelRpx.Name = "UPanelRpx"
        Me.UPanelRpx.NazovPracovnehoPrvku = Nothing
        Me.UPanelRpx.oAplikaciaData = Nothing
        Me.UPanelRpx.oAplikaciaWin = Nothing
        Me.UPanelRpx.RptDesignerClasic = Nothing
        Me.UPanelRpx.RptDesignerRibbon = Nothing
        '
        'frmReportPreview
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UPanelRpx)
        Me.Name = "frmReportPreview"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents UPanelRpx As uPanelRpx
End Class
