<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainPanelKategorieStrom
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.kos = New DevExpress.XtraEditors.SimpleButton()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.UpanelgridQualityPolozky1 = New ObneDor.EcoSun.Win.uPanelGridKategorieStromPolozky()
        Me.UPanelQualityTree1 = New ObneDor.EcoSun.Win.uPanelKategorieStrom()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTree = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPanel = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.kos)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.UpanelgridQualityPolozky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelQualityTree1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(795, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(217, 393)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'kos
        '
        Me.kos.AllowDrop = True
        Me.kos.ImageOptions.Image = My.Resources.Resources.trash_16x16
        Me.kos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.kos.Location = New System.Drawing.Point(5, 366)
        Me.kos.Name = "kos"
        Me.kos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.kos.Size = New System.Drawing.Size(100, 22)
        Me.kos.StyleController = Me.BLayoutControl1
        Me.kos.TabIndex = 12
        Me.kos.ToolTip = "Potiahnutím záznamov zo zoznamu na toto tlačítko sa dané záznamy vymažú z vetvy s" &
    "tromu kategórií." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel1.Location = New System.Drawing.Point(125, 5)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(87, 23)
        Me.BLabel1.TabIndex = 8
        Me.BLabel1.Text = "BLabel1"
        '
        'UpanelgridQualityPolozky1
        '
        Me.UpanelgridQualityPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelgridQualityPolozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelgridQualityPolozky1.ChangeColumnsDict = Nothing
        Me.UpanelgridQualityPolozky1.DataObjectType = Nothing
        Me.UpanelgridQualityPolozky1.DataSource = Nothing
        Me.UpanelgridQualityPolozky1.DataTypeCollection = Nothing
        Me.UpanelgridQualityPolozky1.DC_Postfix = ""
        Me.UpanelgridQualityPolozky1.ExportImport = False
        Me.UpanelgridQualityPolozky1.filteringUIContext = Nothing
        Me.UpanelgridQualityPolozky1.FormatColumnsDict = Nothing
        Me.UpanelgridQualityPolozky1.GridID = Nothing
        Me.UpanelgridQualityPolozky1.GridStatusBar = CType(0, Byte)
        Me.UpanelgridQualityPolozky1.IsLinqDatasource = False
        Me.UpanelgridQualityPolozky1.jePrezeraciMod = False
        Me.UpanelgridQualityPolozky1.LinqIFSource = Nothing
        Me.UpanelgridQualityPolozky1.Location = New System.Drawing.Point(120, 33)
        Me.UpanelgridQualityPolozky1.MaSumary = False
        Me.UpanelgridQualityPolozky1.NahradnyTypPreTlacak = Nothing
        Me.UpanelgridQualityPolozky1.Name = "UpanelgridQualityPolozky1"
        Me.UpanelgridQualityPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UpanelgridQualityPolozky1.NechcemNacitavatPohlady = True
        Me.UpanelgridQualityPolozky1.NechcemSpravuFiltrov = False
        Me.UpanelgridQualityPolozky1.NedavatMesiacDoTextu = False
        Me.UpanelgridQualityPolozky1.NotSaveRestore = True
        Me.UpanelgridQualityPolozky1.oAplikaciaData = Nothing
        Me.UpanelgridQualityPolozky1.oAplikaciaWin = Nothing
        Me.UpanelgridQualityPolozky1.ObdobiePanelu = Nothing
        Me.UpanelgridQualityPolozky1.Oid = ""
        Me.UpanelgridQualityPolozky1.oStlpceHelper = Nothing
        Me.UpanelgridQualityPolozky1.ParentNode = Nothing
        Me.UpanelgridQualityPolozky1.ParentPanel = Nothing
        Me.UpanelgridQualityPolozky1.PivotForm = Nothing
        Me.UpanelgridQualityPolozky1.PomObjectType = Nothing
        Me.UpanelgridQualityPolozky1.PovolDragDropNaPaneli = False
        Me.UpanelgridQualityPolozky1.PriamaTlac = False
        Me.UpanelgridQualityPolozky1.QuickSearchEnabled = False
        Me.UpanelgridQualityPolozky1.RiadkovaEditacia = False
        Me.UpanelgridQualityPolozky1.RokVisible = False
        Me.UpanelgridQualityPolozky1.SchovavatTooBar = True
        Me.UpanelgridQualityPolozky1.SchovavatZalozku = False
        Me.UpanelgridQualityPolozky1.Size = New System.Drawing.Size(97, 360)
        Me.UpanelgridQualityPolozky1.SpravcaRozlozeni = Nothing
        Me.UpanelgridQualityPolozky1.StlpcePostFix = Nothing
        Me.UpanelgridQualityPolozky1.StlpcePostFixPivot = Nothing
        Me.UpanelgridQualityPolozky1.TabIndex = 10
        Me.UpanelgridQualityPolozky1.Uow = Nothing
        Me.UpanelgridQualityPolozky1.UseQuickSearch = True
        Me.UpanelgridQualityPolozky1.ZakazKopia = False
        Me.UpanelgridQualityPolozky1.ZobrazitBarNadpis = True
        '
        'UPanelQualityTree1
        '
        Me.UPanelQualityTree1.AplikaciaData = Nothing
        Me.UPanelQualityTree1.AplikaciaWin = Nothing
        Me.UPanelQualityTree1.JeChildpanel = True
        Me.UPanelQualityTree1.Location = New System.Drawing.Point(0, 0)
        Me.UPanelQualityTree1.Name = "UPanelQualityTree1"
        Me.UPanelQualityTree1.NazovPracovnehoPrvku = Nothing
        Me.UPanelQualityTree1.Size = New System.Drawing.Size(110, 361)
        Me.UPanelQualityTree1.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTree, Me.LayoutControlGroupPanel, Me.SplitterItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(217, 393)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemTree
        '
        Me.LayoutControlItemTree.Control = Me.UPanelQualityTree1
        Me.LayoutControlItemTree.CustomizationFormText = "LayoutControlItemTree"
        Me.LayoutControlItemTree.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTree.MinSize = New System.Drawing.Size(110, 30)
        Me.LayoutControlItemTree.Name = "LayoutControlItemTree"
        Me.LayoutControlItemTree.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemTree.Size = New System.Drawing.Size(110, 361)
        Me.LayoutControlItemTree.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTree.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTree.TextVisible = False
        '
        'LayoutControlGroupPanel
        '
        Me.LayoutControlGroupPanel.CustomizationFormText = "LayoutControlGroupPanel"
        Me.LayoutControlGroupPanel.GroupBordersVisible = False
        Me.LayoutControlGroupPanel.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroupPanel.Location = New System.Drawing.Point(120, 0)
        Me.LayoutControlGroupPanel.Name = "LayoutControlGroupPanel"
        Me.LayoutControlGroupPanel.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPanel.Size = New System.Drawing.Size(97, 393)
        Me.LayoutControlGroupPanel.TextVisible = False
        Me.LayoutControlGroupPanel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLabel1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(97, 33)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UpanelgridQualityPolozky1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(97, 360)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(110, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 393)
        Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.kos
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 361)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(110, 32)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem3"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(165, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'MainPanelKategorieStrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "MainPanelKategorieStrom"
        Me.Size = New System.Drawing.Size(217, 393)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelQualityTree1 As uPanelKategorieStrom
    Friend WithEvents LayoutControlItemTree As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UpanelgridQualityPolozky1 As uPanelGridKategorieStromPolozky
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupPanel As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents kos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
