Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelTabReviznaSpravaN
    Inherits Fw.Win.bPanelData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTabReviznaSpravaN))
        Me.UPanelRichEditReviznaSprava1 = New uPanelRichEditReviznaSpravaN()
        Me.SuspendLayout()
        '
        'UPanelRichEditReviznaSprava1
        '
        resources.ApplyResources(Me.UPanelRichEditReviznaSprava1, "UPanelRichEditReviznaSprava1")
        Me.UPanelRichEditReviznaSprava1.Name = "UPanelRichEditReviznaSprava1"
        Me.UPanelRichEditReviznaSprava1.ParentPanel = Nothing
        Me.Controls.Add(Me.UPanelRichEditReviznaSprava1)
        '
        'uPanelTabReviznaSpravaN
        '
        Me.Name = "uPanelTabReviznaSpravaN"
        resources.ApplyResources(Me, "$this")
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelRichEditReviznaSprava1 As uPanelRichEditReviznaSpravaN
End Class
End Namespace
