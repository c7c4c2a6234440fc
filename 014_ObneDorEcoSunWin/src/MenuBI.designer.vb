<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuBI
    Inherits ObneDor.Fw.Win.MenuMain

    'UserControl overrides dispose to clean up the component list.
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
        Dim ComponentResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuBI))
        Me.BarNadpisBI = New DevExpress.XtraBars.BarStaticItem()
        Me.BarBIVstupy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemBiPrehlady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuBI = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisBI
        '
        Me.BarNadpisBI.Caption = "BI"
        Me.BarNadpisBI.Id = 31
        Me.BarNadpisBI.Name = "BarNadpisBI"
        Me.BarNadpisBI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBIVstupy
        '
        Me.BarBIVstupy.Caption = ComponentResourceManager1.GetString("BarBIVstupy.Caption")
        Me.BarBIVstupy.Id = 73
        Me.BarBIVstupy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiPrehlady)})
        Me.BarBIVstupy.Name = "BarBIVstupy"
        '
        'BarButtonItemBiPrehlady
        '
        Me.BarButtonItemBiPrehlady.Caption = ComponentResourceManager1.GetString("BarButtonItemBiPrehlady.Caption")
        Me.BarButtonItemBiPrehlady.Id = 74
        Me.BarButtonItemBiPrehlady.ImageOptions.Image = My.Resources.Resources.chartselectdata_16x16
        Me.BarButtonItemBiPrehlady.ImageOptions.LargeImage = My.Resources.Resources.chartselectdata_32x32
        Me.BarButtonItemBiPrehlady.Name = "BarButtonItemBiPrehlady"
        '
        'BarMenuBI
        '
        Me.BarMenuBI.BarName = "BI"
        Me.BarMenuBI.DockCol = 0
        Me.BarMenuBI.DockRow = 0
        Me.BarMenuBI.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuBI.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisBI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBIVstupy)})
        Me.BarMenuBI.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuBI.OptionsBar.DisableCustomization = True
        Me.BarMenuBI.OptionsBar.Hidden = True
        Me.BarMenuBI.Text = "BI"
        Me.BarMenuBI.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuBI})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisBI, Me.BarBIVstupy, Me.BarButtonItemBiPrehlady})
        Me.BarManagerMdi.MaxItemId = 497
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(459, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 83)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(459, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 54)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(459, 29)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 54)
        '
        'MenuBI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuBI"
        Me.Size = New System.Drawing.Size(459, 83)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisBI As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarBIVstupy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemBiPrehlady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuBI As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
