<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridbjPlanVyrobyPanel
    Inherits ObneDor.Fw.Win.uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridbjPlanVyrobyPanel))
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
        CType(Me.BarManagerGrid,DevExpress.XtraBars.BarManager).MaxItemId = 31
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DisableClose = true
        Me.BarHlavny.OptionsBar.DrawDragBorder = false
        Me.BarHlavny.OptionsBar.UseWholeRow = true
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = false
        Me.BarStatic.OptionsBar.DrawDragBorder = false
        Me.BarStatic.OptionsBar.UseWholeRow = true
        '
        'GridView
        '
        Me.GridView.OptionsView.ShowGroupPanel = false
        '
        'uPanelGridbjPlanVyrobyPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridbjPlanVyrobyPanel"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridControl,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
