<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashPreview))
        Me.UPanelDashBoard1 = New ObneDor.Fw.Win.uPanelDashboard()
        Me.SuspendLayout()
        '
        'uPanelDashBoard1
        '
        resources.ApplyResources(Me.UPanelDashBoard1, "UPanelDashBoard1")
        Me.UPanelDashBoard1.Name = "UPanelDashBoard1"
        Me.UPanelDashBoard1.NazovPracovnehoPrvku = Nothing
        Me.UPanelDashBoard1.oAplikaciaData = Nothing
        Me.UPanelDashBoard1.oAplikaciaWin = Nothing
        Me.UPanelDashBoard1.RptDesignerBar = Nothing
        '
        'DashPreview
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UPanelDashBoard1)
        Me.Name = "DashPreview"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelDashBoard1 As uPanelDashboard
End Class
