<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashDesigner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashDesigner))
        Me.UPanelDashBoardDesigner1 = New ObneDor.Fw.Win.uPanelDashBoardDesigner()
        Me.SuspendLayout()
        '
        'UPanelDashBoardDesigner1
        '
        resources.ApplyResources(Me.UPanelDashBoardDesigner1, "UPanelDashBoardDesigner1")
        Me.UPanelDashBoardDesigner1.Name = "UPanelDashBoardDesigner1"
        Me.UPanelDashBoardDesigner1.oAplikaciaData = Nothing
        Me.UPanelDashBoardDesigner1.oAplikaciaWin = Nothing
        '
        'DashDesigner
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UPanelDashBoardDesigner1)
        Me.Name = "DashDesigner"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelDashBoardDesigner1 As uPanelDashBoardDesigner
End Class
