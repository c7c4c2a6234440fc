Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberCenovychPonuk
    Inherits Fw.Win.bXtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPolCenovePonuky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridCenovePonuky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridCP()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.TabPagePolozky.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCenovePonuky)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(844, 90, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1036, 505)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(0, 214)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(1036, 291)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky})
        Me.BXtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.Controls.Add(Me.BLayoutControl2)
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.TabPagePolozky.Size = New System.Drawing.Size(1034, 263)
        Me.TabPagePolozky.Text = "Položky"
        Me.TabPagePolozky.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridPolCenovePonuky)
        Me.BLayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl2.Size = New System.Drawing.Size(1034, 263)
        Me.BLayoutControl2.TabIndex = 0
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'UPanelGridPolCenovePonuky
        '
        Me.UPanelGridPolCenovePonuky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolCenovePonuky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolCenovePonuky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolCenovePonuky.DataObjectType = Nothing
        Me.UPanelGridPolCenovePonuky.DataSource = Nothing
        Me.UPanelGridPolCenovePonuky.DataTypeCollection = Nothing
        Me.UPanelGridPolCenovePonuky.DC_Postfix = ""
        Me.UPanelGridPolCenovePonuky.ExportImport = False
        Me.UPanelGridPolCenovePonuky.filteringUIContext = Nothing
        Me.UPanelGridPolCenovePonuky.FormatColumnsDict = Nothing
        Me.UPanelGridPolCenovePonuky.GridID = Nothing
        Me.UPanelGridPolCenovePonuky.GridStatusBar = Nothing
        Me.UPanelGridPolCenovePonuky.IsLinqDatasource = False
        Me.UPanelGridPolCenovePonuky.jePrezeraciMod = False
        Me.UPanelGridPolCenovePonuky.LinqIFSource = Nothing
        Me.UPanelGridPolCenovePonuky.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPolCenovePonuky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPolCenovePonuky.MaSumary = False
        Me.UPanelGridPolCenovePonuky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolCenovePonuky.Name = "UPanelGridPolCenovePonuky"
        Me.UPanelGridPolCenovePonuky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolCenovePonuky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolCenovePonuky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolCenovePonuky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolCenovePonuky.NotSaveRestore = False
        Me.UPanelGridPolCenovePonuky.oAplikaciaData = Nothing
        Me.UPanelGridPolCenovePonuky.oAplikaciaWin = Nothing
        Me.UPanelGridPolCenovePonuky.ObdobiePanelu = Nothing
        Me.UPanelGridPolCenovePonuky.Oid = ""
        Me.UPanelGridPolCenovePonuky.oStlpceHelper = Nothing
        Me.UPanelGridPolCenovePonuky.ParentPanel = Nothing
        Me.UPanelGridPolCenovePonuky.PivotForm = Nothing
        Me.UPanelGridPolCenovePonuky.PomObjectType = Nothing
        Me.UPanelGridPolCenovePonuky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolCenovePonuky.PriamaTlac = False
        Me.UPanelGridPolCenovePonuky.QuickSearchEnabled = False
        Me.UPanelGridPolCenovePonuky.RiadkovaEditacia = False
        Me.UPanelGridPolCenovePonuky.RokVisible = False
        Me.UPanelGridPolCenovePonuky.SchovavatTooBar = False
        Me.UPanelGridPolCenovePonuky.SchovavatZalozku = False
        Me.UPanelGridPolCenovePonuky.Size = New System.Drawing.Size(1024, 253)
        Me.UPanelGridPolCenovePonuky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolCenovePonuky.StlpcePostFix = Nothing
        Me.UPanelGridPolCenovePonuky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolCenovePonuky.TabIndex = 4
        Me.UPanelGridPolCenovePonuky.Uow = Nothing
        Me.UPanelGridPolCenovePonuky.UseQuickSearch = True
        Me.UPanelGridPolCenovePonuky.ZakazKopia = False
        Me.UPanelGridPolCenovePonuky.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(1034, 263)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridPolCenovePonuky
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(1034, 263)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(1036, 505)
        Me.Root.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 204)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1036, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 214)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(1036, 291)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'UPanelGridCenovePonuky
        '
        Me.UPanelGridCenovePonuky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCenovePonuky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridCenovePonuky.ChangeColumnsDict = Nothing
        Me.UPanelGridCenovePonuky.DataObjectType = Nothing
        Me.UPanelGridCenovePonuky.DataSource = Nothing
        Me.UPanelGridCenovePonuky.DataTypeCollection = Nothing
        Me.UPanelGridCenovePonuky.DC_Postfix = ""
        Me.UPanelGridCenovePonuky.ExportImport = False
        Me.UPanelGridCenovePonuky.filteringUIContext = Nothing
        Me.UPanelGridCenovePonuky.FormatColumnsDict = Nothing
        Me.UPanelGridCenovePonuky.GridID = Nothing
        Me.UPanelGridCenovePonuky.GridStatusBar = Nothing
        Me.UPanelGridCenovePonuky.IsLinqDatasource = False
        Me.UPanelGridCenovePonuky.jePrezeraciMod = False
        Me.UPanelGridCenovePonuky.LinqIFSource = Nothing
        Me.UPanelGridCenovePonuky.Location = New System.Drawing.Point(2, 2)
        Me.UPanelGridCenovePonuky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridCenovePonuky.MaSumary = False
        Me.UPanelGridCenovePonuky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridCenovePonuky.Name = "UPanelGridCenovePonuky"
        Me.UPanelGridCenovePonuky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCenovePonuky.NechcemNacitavatPohlady = False
        Me.UPanelGridCenovePonuky.NechcemSpravuFiltrov = False
        Me.UPanelGridCenovePonuky.NedavatMesiacDoTextu = False
        Me.UPanelGridCenovePonuky.NotSaveRestore = False
        Me.UPanelGridCenovePonuky.oAplikaciaData = Nothing
        Me.UPanelGridCenovePonuky.oAplikaciaWin = Nothing
        Me.UPanelGridCenovePonuky.ObdobiePanelu = Nothing
        Me.UPanelGridCenovePonuky.Oid = ""
        Me.UPanelGridCenovePonuky.oStlpceHelper = Nothing
        Me.UPanelGridCenovePonuky.ParentPanel = Nothing
        Me.UPanelGridCenovePonuky.PivotForm = Nothing
        Me.UPanelGridCenovePonuky.PomObjectType = Nothing
        Me.UPanelGridCenovePonuky.PovolDragDropNaPaneli = False
        Me.UPanelGridCenovePonuky.PriamaTlac = False
        Me.UPanelGridCenovePonuky.QuickSearchEnabled = False
        Me.UPanelGridCenovePonuky.RiadkovaEditacia = False
        Me.UPanelGridCenovePonuky.RokVisible = False
        Me.UPanelGridCenovePonuky.SchovavatTooBar = False
        Me.UPanelGridCenovePonuky.SchovavatZalozku = False
        Me.UPanelGridCenovePonuky.Size = New System.Drawing.Size(1032, 200)
        Me.UPanelGridCenovePonuky.SpravcaRozlozeni = Nothing
        Me.UPanelGridCenovePonuky.StlpcePostFix = Nothing
        Me.UPanelGridCenovePonuky.StlpcePostFixPivot = Nothing
        Me.UPanelGridCenovePonuky.TabIndex = 6
        Me.UPanelGridCenovePonuky.Uow = Nothing
        Me.UPanelGridCenovePonuky.UseQuickSearch = True
        Me.UPanelGridCenovePonuky.ZakazKopia = False
        Me.UPanelGridCenovePonuky.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridCenovePonuky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(1036, 204)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'GridVyberCenovychPonuk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1036, 505)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyberCenovychPonuk"
        Me.Text = "GridVyberCenovychPonuk"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.TabPagePolozky.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPolCenovePonuky As uPanelGridPol
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridCenovePonuky As uPanelGridCP
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
