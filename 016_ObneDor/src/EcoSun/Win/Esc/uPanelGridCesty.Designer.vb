Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridCesty
    Inherits ObneDor.Fw.Win.uPanelGrid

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

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemMesacnyPrehlad As DevExpress.XtraBars.BarButtonItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridCesty))
		Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
		Me.BarButtonItemMesacnyPrehlad = New DevExpress.XtraBars.BarButtonItem()
		CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarManagerGrid
		'
		Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarSubItem1, Me.BarButtonItemMesacnyPrehlad})
		Me.BarManagerGrid.MaxItemId = 39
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
		'GridControl
		'
		resources.ApplyResources(Me.GridControl, "GridControl")
		'
		'BarSubItemZaznam
		'
		Me.BarSubItemZaznam.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4, true)})
		'
		'GridView
		'
		Me.GridView.OptionsView.ShowGroupPanel = false
		'
		'BarButtonItemTlacFA
		'
		resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
		Me.BarButtonItemTlacFA.Id = 32
		Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
		'
		'BarButtonItem1
		'
		resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
		Me.BarButtonItem1.Id = 33
		Me.BarButtonItem1.Name = "BarButtonItem1"
		'
		'BarButtonItem2
		'
		resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
		Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"),System.Drawing.Image)
		Me.BarButtonItem2.Id = 34
		Me.BarButtonItem2.Name = "BarButtonItem2"
		'
		'BarButtonItem3
		'
		resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
		Me.BarButtonItem3.Id = 35
		Me.BarButtonItem3.Name = "BarButtonItem3"
		'
		'BarButtonItem4
		'
		resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
		Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"),System.Drawing.Image)
		Me.BarButtonItem4.Id = 36
		Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5),System.Windows.Forms.Keys))
		Me.BarButtonItem4.Name = "BarButtonItem4"
		'
		'BarSubItem1
		'
		resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
		Me.BarSubItem1.Id = 37
		Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMesacnyPrehlad)})
		Me.BarSubItem1.Name = "BarSubItem1"
		'
		'BarButtonItemMesacnyPrehlad
		'
		resources.ApplyResources(Me.BarButtonItemMesacnyPrehlad, "BarButtonItemMesacnyPrehlad")
		Me.BarButtonItemMesacnyPrehlad.Id = 38
		Me.BarButtonItemMesacnyPrehlad.Name = "BarButtonItemMesacnyPrehlad"
		'
		'$this
		'
		resources.ApplyResources(Me, "$this")
		Me.Name = "uPanelGridCesty"
		CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(false)

End Sub

End Class
End Namespace
