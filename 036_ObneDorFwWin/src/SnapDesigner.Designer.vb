<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SnapDesigner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SnapDesigner))
        Me.UPanelSnap1 = New uPanelSnapDesigner()
        Me.SuspendLayout()
        '
        'UPanelSnap1
        '
        resources.ApplyResources(Me.UPanelSnap1, "UPanelSnap1")
        Me.UPanelSnap1.Name = "UPanelSnap1"
        Me.UPanelSnap1.NazovPracovnehoPrvku = Nothing
        Me.UPanelSnap1.oAplikaciaData = Nothing
        Me.UPanelSnap1.oAplikaciaWin = Nothing
        '
        'SnapDesigner
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UPanelSnap1)
        Me.Name = "SnapDesigner"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UPanelSnap1 As uPanelSnapDesigner

End Class
